Option Strict On
Option Explicit On

Namespace My

    'The start: the first command-line argument names the form to open, e.g. "peldeTro.exe
    'SellerDeckStockReporter"; with none, or one that names no form, garvidexPromotionForm opens.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterAllFormsClose
        End Sub

        'The form is the My.Forms default instance, which the code reads elsewhere.
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Dim formProperty As Global.System.Reflection.PropertyInfo = Nothing
            If Me.CommandLineArgs.Count > 0 Then formProperty = My.Forms.GetType.GetProperty(Me.CommandLineArgs(0))
            If formProperty Is Nothing Then
                Me.MainForm = Global.peldeTro.My.Forms.garvidexPromotionForm
            Else
                Me.MainForm = CType(formProperty.GetValue(My.Forms, Nothing), Global.System.Windows.Forms.Form)
            End If
        End Sub
    End Class
End Namespace
