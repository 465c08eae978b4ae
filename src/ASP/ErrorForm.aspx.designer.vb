Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class errorform_aspx
        Inherits Global.ErrorForm

        <DebuggerNonUserCode()>
        Public Sub New()
            Me.AppRelativeVirtualPath = "~/ErrorForm.aspx"
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Function __BuildControllblMessage() As Global.System.Web.UI.HtmlControls.HtmlGenericControl
            Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlGenericControl = New Global.System.Web.UI.HtmlControls.HtmlGenericControl("h1")
            Me.lblMessage = __ctrl
            __ctrl.ID = "lblMessage"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As errorform_aspx)
            Dim __parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)
            __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbLf & vbLf & "<!DOCTYPE html>" & vbLf & "<html lang=""en"">" & vbLf & "<head>" & vbLf & "    <title>Error</title>" & vbLf & "</head>" & vbLf & "<body>" & vbLf & "    "))
            __parser.AddParsedSubObject(Me.__BuildControllblMessage())
            __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbLf & "</body>" & vbLf & "</html>" & vbLf))
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.__BuildControlTree(Me)
        End Sub

        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 1412620045
        End Function

    End Class

End Namespace
