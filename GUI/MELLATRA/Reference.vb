Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MELLATRA
    
    ''' <summary>
    ''' Every request type carries the same service namespace. The serializer matches elements by
    ''' name and namespace, so if this value differs from the service schema, those elements are
    ''' skipped and the properties keep their defaults without any error.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9221.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.pelrarel.com/Zima/Webservices")>  _
    Public Class BelegSchickenInParameter
        Inherits InParameterBasis
        
        ''' <summary>
        ''' An Integer field starts at 0, and XmlSerializer always writes a value-type member unless
        ''' a matching Specified member or default value exists, and none exists here. So an unset
        ''' Firma is sent as 0, not left out. The same holds for every Integer, Long and Decimal
        ''' property in these request types.
        ''' </summary>
        Private firmaField As Integer
        
        ''' <summary>
        ''' Holds whatever array reference the setter received, with no copy. If the caller changes
        ''' the array after assigning it but before the call is serialized, the changed bytes are
        ''' what go out.
        ''' </summary>
        Private imageField() As Byte
        
        ''' <summary>
        ''' No XmlElement attribute renames this property, so the element is named Firma, after the
        ''' property. Renaming the property renames the element the service receives.
        ''' </summary>
        Public Property Firma() As Integer
            Get
                Return Me.firmaField
            End Get
            Set
                Me.firmaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The byte array goes into the message as Base64 text, which makes it about a third
        ''' larger. For example, a 3,000,000 byte scan becomes 4,000,000 characters. When Image is
        ''' Nothing, the element is left out instead of being sent empty.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property Image() As Byte()
            Get
                ' Returns the stored array itself. Writing into the returned array changes the
                ' request as well.
                Return Me.imageField
            End Get
            Set
                ' An empty array, unlike Nothing, still produces an Image element, just with no
                ' text.
                Me.imageField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Each XmlInclude lets the serializer accept this derived type wherever InParameterBasis is
    ''' the declared type, writing it with an xsi:type attribute. If an entry is dropped,
    ''' serializing that request type through a base-typed member fails with an
    ''' InvalidOperationException saying the type was not expected.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9221.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.pelrarel.com/Zima/Webservices"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BelegSchickenInParameter)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OpAbfrageAusgangsrechnungInParameter)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(QueryResultInParameter)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AusgangsrechnungBuchenInParameter)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OpAbfrageImagenummerInParameter)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PlanwertSetzenInParameter)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AbfrageIstwerteInParameter))>  _
    Public Class InParameterBasis
        
        ''' <summary>
        ''' Held as a String, not as System.Guid, and the setter does no format check. Any text
        ''' assigned is sent as it stands. Nothing leaves the element out, and an empty string gives
        ''' an empty element.
        ''' </summary>
        Private guidField As String
        
        ''' <summary>
        ''' The property is declared on the base class, so XmlSerializer writes it ahead of the
        ''' members each derived request type declares. Every request type below inherits it,
        ''' including one that declares nothing else.
        ''' </summary>
        Public Property Guid() As String
            Get
                Return Me.guidField
            End Get
            Set
                Me.guidField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' OutParameterBasis has no members and only provides the shared base for the responses. Its
    ''' XmlInclude list plays the same role for reading responses that InParameterBasis's list plays
    ''' for requests.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9221.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.pelrarel.com/Zima/Webservices"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OpAbfrageImagenummerOutParameter)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PlanwertSetzenOutParameter)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AusgangsrechnungBuchenOutParameter)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(BelegSchickenOutParameter)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(OpAbfrageAusgangsrechnungOutParameter)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(AbfrageIstwerteOutParameter))>  _
    Public Class OutParameterBasis
    End Class
    
    ''' <summary>
    ''' Response type with three Decimal values. When the response lacks one of these elements, that
    ''' property keeps its default of 0, so a 0 here can mean either zero or absent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9221.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.pelrarel.com/Zima/Webservices")>  _
    Public Class AbfrageIstwerteOutParameter
        Inherits OutParameterBasis
        
        ''' <summary>
        ''' Decimals are written and parsed in XML's culture-independent form, with a point as the
        ''' separator. For example, the text 1234.50 reads as 1234.50 whatever the UI culture, so
        ''' any display formatting is left to the caller.
        ''' </summary>
        Private nettoField As Decimal
        
        Private mwstField As Decimal
        
        ''' <summary>
        ''' Stored exactly as received. Nothing in this class computes Brutto from Netto and Mwst or
        ''' checks them against each other.
        ''' </summary>
        Private bruttoField As Decimal
        
        Public Property Netto() As Decimal
            Get
                Return Me.nettoField
            End Get
            Set
                Me.nettoField = value
            End Set
        End Property
        
        Public Property Mwst() As Decimal
            Get
                Return Me.mwstField
            End Get
            Set
                Me.mwstField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter only returns the field. Any value a caller relies on has to come from the
        ''' response, not from a calculation here.
        ''' </summary>
        Public Property Brutto() As Decimal
            Get
                Return Me.bruttoField
            End Get
            Set
                Me.bruttoField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Response type carrying a single Integer, Tan. It is listed in OutParameterBasis's XmlInclude
    ''' set, so it can be read where the base type is declared.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9221.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.pelrarel.com/Zima/Webservices")>  _
    Public Class AusgangsrechnungBuchenOutParameter
        Inherits OutParameterBasis
        
        ''' <summary>
        ''' Tan has the same Integer type as OpAbfrageAusgangsrechnungInParameter.Tan. A value read
        ''' here can be assigned there directly, with no conversion.
        ''' </summary>
        Private tanField As Integer
        
        Public Property Tan() As Integer
            Get
                Return Me.tanField
            End Get
            Set
                Me.tanField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Response type with a single Decimal, Saldo. A response without that element gives 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9221.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.pelrarel.com/Zima/Webservices")>  _
    Public Class OpAbfrageAusgangsrechnungOutParameter
        Inherits OutParameterBasis
        
        ''' <summary>
        ''' Backing field for Saldo. It stays 0 until the serializer or a caller sets it.
        ''' </summary>
        Private saldoField As Decimal
        
        Public Property Saldo() As Decimal
            Get
                Return Me.saldoField
            End Get
            Set
                Me.saldoField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Has the same shape as OpAbfrageAusgangsrechnungOutParameter but is a separate type. An
    ''' instance of one cannot be cast to the other, and the serializer chooses between them by the
    ''' declared type or the xsi:type in the response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9221.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.pelrarel.com/Zima/Webservices")>  _
    Public Class OpAbfrageImagenummerOutParameter
        Inherits OutParameterBasis
        
        ''' <summary>
        ''' Decimal backing field. Its default of 0 is indistinguishable from a received 0.
        ''' </summary>
        Private saldoField As Decimal
        
        Public Property Saldo() As Decimal
            Get
                Return Me.saldoField
            End Get
            Set
                Me.saldoField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Response type carrying an Integer Imagenummer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9221.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.pelrarel.com/Zima/Webservices")>  _
    Public Class BelegSchickenOutParameter
        Inherits OutParameterBasis
        
        ''' <summary>
        ''' Imagenummer is an Integer, matching OpAbfrageImagenummerInParameter.Imagenummer, so the
        ''' value can be copied across without conversion.
        ''' </summary>
        Private imagenummerField As Integer
        
        Public Property Imagenummer() As Integer
            Get
                Return Me.imagenummerField
            End Get
            Set
                Me.imagenummerField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request type whose six members are all value types, so every element is always sent. A
    ''' caller cannot leave one of them out, and any member not set goes to the service as 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9221.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.pelrarel.com/Zima/Webservices")>  _
    Public Class PlanwertSetzenInParameter
        Inherits InParameterBasis
        
        ''' <summary>
        ''' No range check is made here. Setting Jahr to 0, or leaving it unset, sends 0.
        ''' </summary>
        Private jahrField As Integer
        
        Private firmaField As Integer
        
        ''' <summary>
        ''' Projekt is a Long, the same type as AbfrageIstwerteInParameter.Projekt, so a Projekt
        ''' value can pass between the two requests unchanged.
        ''' </summary>
        Private projektField As Long
        
        ''' <summary>
        ''' Backing field for the Long Bkp. Because it is a value type, it is always written, unlike
        ''' the String Bkp of AbfrageIstwerteInParameter, which is left out when Nothing.
        ''' </summary>
        Private bkpField As Long
        
        ''' <summary>
        ''' Wert1 and Wert2 are independent Decimals. Nothing here links or checks them against each
        ''' other.
        ''' </summary>
        Private wert1Field As Decimal
        
        Private wert2Field As Decimal
        
        ''' <summary>
        ''' The getters and setters in this class only store and return fields. Validation, if any,
        ''' happens outside this class.
        ''' </summary>
        Public Property Jahr() As Integer
            Get
                Return Me.jahrField
            End Get
            Set
                Me.jahrField = value
            End Set
        End Property
        
        Public Property Firma() As Integer
            Get
                Return Me.firmaField
            End Get
            Set
                Me.firmaField = value
            End Set
        End Property
        
        Public Property Projekt() As Long
            Get
                Return Me.projektField
            End Get
            Set
                Me.projektField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Bkp is a Long here but a String in AbfrageIstwerteInParameter. A value read through one
        ''' class has to be converted before it can be used with the other.
        ''' </summary>
        Public Property Bkp() As Long
            Get
                Return Me.bkpField
            End Get
            Set
                Me.bkpField = value
            End Set
        End Property
        
        Public Property Wert1() As Decimal
            Get
                Return Me.wert1Field
            End Get
            Set
                Me.wert1Field = value
            End Set
        End Property
        
        Public Property Wert2() As Decimal
            Get
                Return Me.wert2Field
            End Get
            Set
                Me.wert2Field = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' This request mixes three ways of handling missing values. Firma and Projekt are always sent.
    ''' Bkp is left out when Nothing. BkpMellatra and Kostenart go out as nil elements. A caller has
    ''' to pick the right kind of "no value" for each member.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9221.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.pelrarel.com/Zima/Webservices")>  _
    Public Class AbfrageIstwerteInParameter
        Inherits InParameterBasis
        
        ''' <summary>
        ''' Integer, so it is always sent. An unset value goes out as 0.
        ''' </summary>
        Private firmaField As Integer
        
        Private projektField As Long
        
        ''' <summary>
        ''' Bkp is a reference type, so Nothing leaves the element out. This is different from
        ''' BkpMellatra and Kostenart, which are sent as nil elements.
        ''' </summary>
        Private bkpField As String
        
        ''' <summary>
        ''' A Nullable field starts as Nothing. A freshly created request therefore sends nil for
        ''' BkpMellatra and Kostenart until they are assigned.
        ''' </summary>
        Private bkpMellatraField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Same rules as bkpMellatraField: it starts as Nothing and is serialized as a nil element
        ''' until set.
        ''' </summary>
        Private kostenartField As System.Nullable(Of Long)
        
        Public Property Firma() As Integer
            Get
                Return Me.firmaField
            End Get
            Set
                Me.firmaField = value
            End Set
        End Property
        
        Public Property Projekt() As Long
            Get
                Return Me.projektField
            End Get
            Set
                Me.projektField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With a String, an empty string and Nothing are different. An empty string sends an empty
        ''' Bkp element, while Nothing sends no Bkp element at all.
        ''' </summary>
        Public Property Bkp() As String
            Get
                Return Me.bkpField
            End Get
            Set
                Me.bkpField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsNullable makes Nothing go out as an element marked xsi:nil="true", not as 0 and not as
        ''' a missing element. The service can therefore tell an unset value apart from 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property BkpMellatra() As System.Nullable(Of Long)
            Get
                ' Reading .Value on the returned Nullable throws InvalidOperationException when no
                ' value was set. HasValue or GetValueOrDefault avoids that, and the latter yields
                ' 0.
                Return Me.bkpMellatraField
            End Get
            Set
                Me.bkpMellatraField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Behaves like BkpMellatra. Assigning 0 sends an element containing 0, while leaving it
        ''' unset sends an element marked nil.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Kostenart() As System.Nullable(Of Long)
            Get
                Return Me.kostenartField
            End Get
            Set
                Me.kostenartField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request type that carries amounts, a Text and an optional Image together. When Image is set,
    ''' its Base64 form usually makes up most of the message size.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9221.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.pelrarel.com/Zima/Webservices")>  _
    Public Class AusgangsrechnungBuchenInParameter
        Inherits InParameterBasis
        
        Private firmaField As Integer
        
        ''' <summary>
        ''' Debitor is a Long and is always sent. An unset value goes out as 0.
        ''' </summary>
        Private debitorField As Long
        
        ''' <summary>
        ''' The property name, umlaut included, is the XML element name. Renaming the property, or
        ''' storing this file in an encoding that loses the character, changes the element the
        ''' service receives.
        ''' </summary>
        Private erlöskontoField As Long
        
        ''' <summary>
        ''' Decimal, written in culture-independent XML form, so 1500.75 is sent as 1500.75 even
        ''' under a culture that uses a comma.
        ''' </summary>
        Private nettoField As Decimal
        
        ''' <summary>
        ''' MwstSatz and MwstWert are stored independently, and nothing derives one from the other.
        ''' For example, Netto 100 with MwstSatz 19 leaves MwstWert at 0 unless the caller sets it.
        ''' </summary>
        Private mwstSatzField As Decimal
        
        Private mwstWertField As Decimal
        
        ''' <summary>
        ''' Text has no length check. Nothing leaves the element out, and an empty string sends an
        ''' empty element.
        ''' </summary>
        Private textField As String
        
        ''' <summary>
        ''' Keeps the reference passed to Image with no copy, like BelegSchickenInParameter's field.
        ''' </summary>
        Private imageField() As Byte
        
        Public Property Firma() As Integer
            Get
                Return Me.firmaField
            End Get
            Set
                Me.firmaField = value
            End Set
        End Property
        
        Public Property Debitor() As Long
            Get
                Return Me.debitorField
            End Get
            Set
                Me.debitorField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter and setter use the umlaut name too. All three spellings, the field, the
        ''' property and the element, have to stay in step.
        ''' </summary>
        Public Property Erlöskonto() As Long
            Get
                Return Me.erlöskontoField
            End Get
            Set
                Me.erlöskontoField = value
            End Set
        End Property
        
        Public Property Netto() As Decimal
            Get
                Return Me.nettoField
            End Get
            Set
                Me.nettoField = value
            End Set
        End Property
        
        Public Property MwstSatz() As Decimal
            Get
                Return Me.mwstSatzField
            End Get
            Set
                Me.mwstSatzField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Sent as set. A caller that computes this from Netto and MwstSatz has to round it before
        ''' assigning, because no rounding happens here.
        ''' </summary>
        Public Property MwstWert() As Decimal
            Get
                Return Me.mwstWertField
            End Get
            Set
                Me.mwstWertField = value
            End Set
        End Property
        
        Public Property Text() As String
            Get
                Return Me.textField
            End Get
            Set
                Me.textField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This works the same as BelegSchickenInParameter.Image: the bytes are sent as Base64, and
        ''' the element is left out when the value is Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property Image() As Byte()
            Get
                Return Me.imageField
            End Get
            Set
                Me.imageField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request type with two Integers, Firma and Tan. Both are always sent, so an unset Tan goes
    ''' out as 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9221.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.pelrarel.com/Zima/Webservices")>  _
    Public Class OpAbfrageAusgangsrechnungInParameter
        Inherits InParameterBasis
        
        Private firmaField As Integer
        
        ''' <summary>
        ''' Same Integer type as AusgangsrechnungBuchenOutParameter.Tan, so a value read from that
        ''' response can be assigned here directly.
        ''' </summary>
        Private tanField As Integer
        
        Public Property Firma() As Integer
            Get
                Return Me.firmaField
            End Get
            Set
                Me.firmaField = value
            End Set
        End Property
        
        Public Property Tan() As Integer
            Get
                Return Me.tanField
            End Get
            Set
                Me.tanField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request type with two Integers, Firma and Imagenummer. Neither can be left out of the
    ''' message.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9221.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.pelrarel.com/Zima/Webservices")>  _
    Public Class OpAbfrageImagenummerInParameter
        Inherits InParameterBasis
        
        Private firmaField As Integer
        
        ''' <summary>
        ''' Same Integer type as BelegSchickenOutParameter.Imagenummer, so that response's value can
        ''' be assigned here without conversion.
        ''' </summary>
        Private imagenummerField As Integer
        
        Public Property Firma() As Integer
            Get
                Return Me.firmaField
            End Get
            Set
                Me.firmaField = value
            End Set
        End Property
        
        Public Property Imagenummer() As Integer
            Get
                Return Me.imagenummerField
            End Get
            Set
                Me.imagenummerField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Declares no members of its own, so the message carries only the inherited Guid, or no child
    ''' elements at all when Guid is Nothing. It still depends on its XmlInclude entry in
    ''' InParameterBasis.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9221.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.pelrarel.com/Zima/Webservices")>  _
    Public Class QueryResultInParameter
        Inherits InParameterBasis
    End Class
    
    ''' <summary>
    ''' The asynchronous completion types below all share one pattern. The constructor is Friend, so
    ''' they can only be created inside this assembly. Result reads the first element of the results
    ''' array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class HelloCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the array passed to the constructor, not a copy of it.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The base class keeps exception, cancelled and userState and exposes them as Error,
        ''' Cancelled and UserState. Only the results array is stored here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' On a successful call, Result reads element 0. The code creating this object has to
            ' pass an array with at least one element, because Nothing or an empty array makes
            ' Result throw when read.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' This runs before the array is read. It throws a TargetInvocationException
                ' wrapping Error when the call failed, and an InvalidOperationException when it
                ' was cancelled. Because of this, the array is never indexed for a failed or
                ' cancelled call.
                Me.RaiseExceptionIfNecessary
                ' CType throws an InvalidCastException if the first element is not a String.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The same pattern as HelloCompletedEventArgs, except that Result is typed as
    ''' BelegSchickenOutParameter.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class BelegSchickenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Constructor arguments are passed through unchanged. The base class receives the
        ''' exception, the cancel flag and the user state, and this class keeps only the results.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As BelegSchickenOutParameter
            Get
                ' A handler that reads Result without first checking Error or Cancelled will see
                ' the failure raised as an exception at this point.
                Me.RaiseExceptionIfNecessary
                ' The first element of the results array is cast to the response type. Any other
                ' type raises an InvalidCastException when Result is read, not when the event is
                ' raised.
                Return CType(Me.results(0),BelegSchickenOutParameter)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Returns the same type as BelegSchickenCompletedEventArgs but is a separate class. The two
    ''' cannot be used in place of each other, and each event's handler has to accept its own type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class BelegSchickenResultCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As BelegSchickenOutParameter
            Get
                Me.RaiseExceptionIfNecessary
                ' When element 0 is Nothing, CType gives Nothing rather than throwing. Result can
                ' therefore be Nothing even after a successful call, so check it before reading
                ' Imagenummer.
                Return CType(Me.results(0),BelegSchickenOutParameter)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Typed completion arguments whose Result is an OpAbfrageImagenummerOutParameter.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class OpAbfrageImagenummerCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As OpAbfrageImagenummerOutParameter
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns Nothing if element 0 is Nothing. A Saldo of 0 on a non-Nothing result
                ' may still mean the element was missing from the response.
                Return CType(Me.results(0),OpAbfrageImagenummerOutParameter)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape and Result type as OpAbfrageImagenummerCompletedEventArgs, but a distinct class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class OpAbfrageImagenummerResultCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As OpAbfrageImagenummerOutParameter
            Get
                Me.RaiseExceptionIfNecessary
                ' Throws InvalidCastException if element 0 holds any type other than
                ' OpAbfrageImagenummerOutParameter. That includes the same-shaped
                ' OpAbfrageAusgangsrechnungOutParameter.
                Return CType(Me.results(0),OpAbfrageImagenummerOutParameter)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Typed completion arguments whose Result is an OpAbfrageAusgangsrechnungOutParameter.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class OpAbfrageAusgangsrechnungCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As OpAbfrageAusgangsrechnungOutParameter
            Get
                Me.RaiseExceptionIfNecessary
                ' Never reached for a failed or cancelled call, because the line above throws
                ' first.
                Return CType(Me.results(0),OpAbfrageAusgangsrechnungOutParameter)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same Result type as OpAbfrageAusgangsrechnungCompletedEventArgs, kept as its own class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class OpAbfrageAusgangsrechnungResultCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As OpAbfrageAusgangsrechnungOutParameter
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing in element 0 gives a Nothing Result, so the caller checks it before
                ' reading Saldo.
                Return CType(Me.results(0),OpAbfrageAusgangsrechnungOutParameter)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Typed completion arguments whose Result carries the Integer Tan.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AusgangsrechnungBuchenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As AusgangsrechnungBuchenOutParameter
            Get
                Me.RaiseExceptionIfNecessary
                ' Tan is read from the returned object, and a missing Tan element in the response
                ' shows up as 0.
                Return CType(Me.results(0),AusgangsrechnungBuchenOutParameter)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same Result type as AusgangsrechnungBuchenCompletedEventArgs, as a separate class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AusgangsrechnungBuchenResultCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As AusgangsrechnungBuchenOutParameter
            Get
                Me.RaiseExceptionIfNecessary
                ' Casting an element of any other type throws InvalidCastException when Result is
                ' read.
                Return CType(Me.results(0),AusgangsrechnungBuchenOutParameter)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Typed completion arguments whose Result carries Netto, Mwst and Brutto.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AbfrageIstwerteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As AbfrageIstwerteOutParameter
            Get
                Me.RaiseExceptionIfNecessary
                ' Each call to Result repeats the error check and the cast, and returns the same
                ' stored object every time.
                Return CType(Me.results(0),AbfrageIstwerteOutParameter)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same Result type as AbfrageIstwerteCompletedEventArgs, in a distinct class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AbfrageIstwerteResultCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As AbfrageIstwerteOutParameter
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing in element 0 gives a Nothing Result rather than an exception.
                Return CType(Me.results(0),AbfrageIstwerteOutParameter)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Typed completion arguments whose Result is a PlanwertSetzenOutParameter.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PlanwertSetzenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PlanwertSetzenOutParameter
            Get
                Me.RaiseExceptionIfNecessary
                ' The error check comes first, so element 0 is read only after a call that neither
                ' failed nor was cancelled.
                Return CType(Me.results(0),PlanwertSetzenOutParameter)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same Result type as PlanwertSetzenCompletedEventArgs, in a separate class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PlanwertSetzenResultCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As PlanwertSetzenOutParameter
            Get
                Me.RaiseExceptionIfNecessary
                ' Throws InvalidCastException when element 0 is not a PlanwertSetzenOutParameter,
                ' and returns Nothing when element 0 is Nothing.
                Return CType(Me.results(0),PlanwertSetzenOutParameter)
            End Get
        End Property
    End Class
End Namespace
