' Declares handler delegate types for completion events, one per event, each taking its own
' event-args class as e. Every operation except Hello comes as a pair, one delegate for its
' Completed event and one for its ResultCompleted event. The GeneratedCodeAttribute on each tags
' it as produced by the System.Web.Services tooling.
Namespace MELLATRA

    ''' <summary>
    ''' The attribute only records the producing tool for code-analysis purposes; it has no effect
    ''' on how the delegate is invoked.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub AbfrageIstwerteCompletedEventHandler(sender As Object, e As AbfrageIstwerteCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub AbfrageIstwerteResultCompletedEventHandler(sender As Object, e As AbfrageIstwerteResultCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub AusgangsrechnungBuchenCompletedEventHandler(sender As Object, e As AusgangsrechnungBuchenCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub AusgangsrechnungBuchenResultCompletedEventHandler(sender As Object, e As AusgangsrechnungBuchenResultCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub BelegSchickenCompletedEventHandler(sender As Object, e As BelegSchickenCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub BelegSchickenResultCompletedEventHandler(sender As Object, e As BelegSchickenResultCompletedEventArgs)

    ''' <summary>
    ''' Hello is the only operation here without a matching ResultCompleted delegate, so it has a
    ''' single completion handler type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub HelloCompletedEventHandler(sender As Object, e As HelloCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub OpAbfrageAusgangsrechnungCompletedEventHandler(sender As Object, e As OpAbfrageAusgangsrechnungCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub OpAbfrageAusgangsrechnungResultCompletedEventHandler(sender As Object, e As OpAbfrageAusgangsrechnungResultCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub OpAbfrageImagenummerCompletedEventHandler(sender As Object, e As OpAbfrageImagenummerCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub OpAbfrageImagenummerResultCompletedEventHandler(sender As Object, e As OpAbfrageImagenummerResultCompletedEventArgs)

    ''' <summary>
    ''' Like the pairs above, the Completed and ResultCompleted delegates for PlanwertSetzen are
    ''' separate types even if a handler would treat both alike, so each event needs its own
    ''' subscription.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub PlanwertSetzenCompletedEventHandler(sender As Object, e As PlanwertSetzenCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0")>  _
    Public Delegate Sub PlanwertSetzenResultCompletedEventHandler(sender As Object, e As PlanwertSetzenResultCompletedEventArgs)

End Namespace
