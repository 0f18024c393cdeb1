' Stand-in for Telerik's RadScriptManager: an ASP.NET AJAX ScriptManager that
' also loads the stand-in's client script (Core.js) for the other controls.
Imports System.Web.UI

<Assembly: WebResource("Telerik.Web.UI.Common.Core.js", "text/javascript")>
<Assembly: WebResource("Telerik.Web.UI.Common.jQuery.js", "text/javascript")>
<Assembly: WebResource("Telerik.Web.UI.Common.jQueryInclude.js", "text/javascript")>

Namespace Telerik.Web.UI
    Public Class RadScriptManager
        Inherits ScriptManager

        Private Const Nucleo As String = "Telerik.Web.UI.Common.Core.js"

        Protected Overrides Sub OnInit(e As EventArgs)
            MyBase.OnInit(e)
            If Not Scripts.Any(Function(script) script.Name = Nucleo) Then Scripts.Insert(0, New ScriptReference(Nucleo, "Telerik.Web.UI"))
        End Sub
    End Class
End Namespace
