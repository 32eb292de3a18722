namespace TelsaLio.Search.SavedSearch
{
    using System;
    using System.CodeDom.Compiler;
    using System.ComponentModel;
    using System.Xml.Serialization;
   using System.Xml.Schema;

    [GeneratedCode("XmlSchemaClassGenerator", "2.0.214.0")]
    [SerializableAttribute()]
    [DesignerCategoryAttribute("code")]
    [XmlTypeAttribute(AnonymousType=false, Namespace="http://rest.immobilienscout24.de/schema/search/savedSearch/1.0", TypeName="NumberOfRange")]
    public class NumberOfRange
    {
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement(ElementName="minimal", Form=XmlSchemaForm.Unqualified)]
        public int MinimalValue { get; set; }

        [XmlIgnore()]
		[EditorBrowsable(EditorBrowsableState.Never)]
        public bool MinimalValueSpecified { get; set; }

        [XmlIgnore()]
        public int? Minimal 
        {
            get { return MinimalValueSpecified ? (int?) MinimalValue : null; }
            set
            {
                MinimalValue = value ?? default(int);
                MinimalValueSpecified = value != null;
            }
        }
        
        [EditorBrowsable(EditorBrowsableState.Never)]
        [XmlElement(ElementName="maximal", Form=XmlSchemaForm.Unqualified)]
        public int MaximalValue { get; set; }

        [XmlIgnore()]
		[EditorBrowsable(EditorBrowsableState.Never)]
        public bool MaximalValueSpecified { get; set; }

        [XmlIgnore()]
        public int? Maximal 
        {
            get { return MaximalValueSpecified ? (int?) MaximalValue : null; }
            set
            {
                MaximalValue = value ?? default(int);
                MaximalValueSpecified = value != null;
            }
        }
        
                

   }
}
