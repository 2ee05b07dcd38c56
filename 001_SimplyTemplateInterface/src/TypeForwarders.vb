' The contract's types are compiled into SimplyFact.exe, beside the business classes FactObject loads;
' a plug-in built against this assembly finds them there.
<Assembly: System.Runtime.CompilerServices.TypeForwardedTo(GetType(Global.SimplyTemplateInterface.ITemplateBuilder))>
<Assembly: System.Runtime.CompilerServices.TypeForwardedTo(GetType(Global.SimplyTemplateInterface.typeOfDoc))>
<Assembly: System.Runtime.CompilerServices.TypeForwardedTo(GetType(Global.SimplyTemplateInterface.FactObject))>
