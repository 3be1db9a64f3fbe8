' Stands in for AjaxControlToolkit, which no package registry serves here.
' It covers only what the compiled pages use:
'   ToolkitScriptManager (a ScriptManager with CombineScripts, and EnableHistory /
'     EnableSecureHistoryState, which Mono's ScriptManager lacks),
'   ModalPopupExtender (TargetControlID, PopupControlID, BackgroundCssClass, DropShadow,
'     OkControlID; a small inline script shows the popup panel when the target is clicked and
'     hides it on OK; Show/Hide do it from the server),
'   ValidatorCalloutExtender (PopupPosition; renders nothing, the validator shows its own text),
'   the enum ValidatorCalloutPosition (Right, Left).
Namespace AjaxControlToolkit

    Public Class ToolkitScriptManager
        Inherits System.Web.UI.ScriptManager

        Public Property CombineScripts As Boolean
        Public Shadows Property EnableHistory As Boolean
        Public Shadows Property EnableSecureHistoryState As Boolean
    End Class

    Public Enum ValidatorCalloutPosition
        Right = 0
        Left = 1
    End Enum

    Public Class ValidatorCalloutExtender
        Inherits ExtenderControl

        Public Property PopupPosition As ValidatorCalloutPosition

        Protected Overrides Function GetScriptDescriptors(targetControl As Control) As IEnumerable(Of ScriptDescriptor)
            Return New List(Of ScriptDescriptor)()
        End Function

        Protected Overrides Function GetScriptReferences() As IEnumerable(Of ScriptReference)
            Return New List(Of ScriptReference)()
        End Function
    End Class

    Public Class ModalPopupExtender
        Inherits ExtenderControl

        Public Property PopupControlID As String
        Public Property BackgroundCssClass As String
        Public Property DropShadow As Boolean
        Public Property OkControlID As String

        Private mostrar As Boolean

        ' Shows the popup when the page renders.
        Public Sub Show()
            mostrar = True
        End Sub

        Public Sub Hide()
            mostrar = False
        End Sub

        Protected Overrides Function GetScriptDescriptors(targetControl As Control) As IEnumerable(Of ScriptDescriptor)
            Return New List(Of ScriptDescriptor)()
        End Function

        Protected Overrides Function GetScriptReferences() As IEnumerable(Of ScriptReference)
            Return New List(Of ScriptReference)()
        End Function

        Private Function IdCliente(id As String) As String
            If String.IsNullOrEmpty(id) Then Return ""
            Dim c As Control = NamingContainer.FindControl(id)
            If c Is Nothing Then Return ""
            Return c.ClientID
        End Function

        ' Writes the client behaviour: a background div and show/hide of the popup panel.
        Protected Overrides Sub Render(writer As HtmlTextWriter)
            MyBase.Render(writer)
            Dim popup As String = IdCliente(PopupControlID)
            If popup = "" Then Return
            writer.Write("<script type=""text/javascript"">(function(){" &
                "var p=document.getElementById('" & popup & "');var t=document.getElementById('" & IdCliente(TargetControlID) & "');" &
                "var f=document.createElement('div');f.className='" & BackgroundCssClass & "';" &
                "f.style.cssText='display:none;position:fixed;left:0;top:0;width:100%;height:100%;z-index:10000';" &
                "function show(){if(!f.parentNode){document.body.appendChild(f);}f.style.display='block';" &
                "p.style.position='fixed';p.style.zIndex='10001';p.style.display='block';" &
                "p.style.left=Math.max(0,(window.innerWidth-p.offsetWidth)/2)+'px';p.style.top=Math.max(0,(window.innerHeight-p.offsetHeight)/2)+'px';return false;}" &
                "function hide(){f.style.display='none';p.style.display='none';return false;}" &
                "if(t){t.onclick=show;}" &
                "var o=document.getElementById('" & IdCliente(OkControlID) & "');if(o){o.addEventListener('click',hide);}" &
                If(mostrar, "if(document.readyState==='loading'){document.addEventListener('DOMContentLoaded',show);}else{show();}", "") &
                "})();</script>")
        End Sub
    End Class

End Namespace
