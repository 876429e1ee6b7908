' Shows a promotion page whose Next button stays disabled until the browser finishes loading and a
' one-second timer has ticked four times; Next then opens SellerDeckStatCounter. Before
' InitializeComponent runs, a /u=file command-line argument makes the constructor run msiexec on
' that file in a separate process and then end the program.
Imports System.Windows.Forms.WebBrowserDocumentCompletedEventArgs
Imports System.Threading

Public Class garvidexPromotionForm
    Const DelayTotal As Integer = 3 ' secs
    Dim DelayCount As Integer = 0
    Private WithEvents tmLoad As New System.Windows.Forms.Timer
    Sub New()

        MyBase.New()


        'check for the /u switch

        Dim myargs() As String = System.Environment.GetCommandLineArgs
        Dim arg As String
        For Each arg In myargs
            ' Matches the switch name in any case; an argument with no '=' splits into one part
            ' and is skipped, and any text after a second '=' is left out of the path.
            If arg.Split("=")(0).ToLower = "/u" AndAlso arg.Split("=").Length > 1 Then
                Dim upgradefile As String = arg.Split("=")(1)
                'This file has to run in a different process (as this app is locked)

                Dim msipath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.System)

                'build up the command string
                Dim cmd As String = msipath & "\" & "msiexec.exe" ' itself
                ' Quotes the path so that a path with spaces reaches msiexec as one argument.
                Dim command As String = "/i """ & upgradefile & """"
                Dim psiNewProcInfo As System.Diagnostics.ProcessStartInfo = New System.Diagnostics.ProcessStartInfo(cmd, command)
                'create the new prom. of the process start info object
                System.Diagnostics.Process.Start(psiNewProcInfo)
                'Unload the presentation form after a short delay to allow the new thread to 'initiate
                Me.Close()
                ' Exit and End stop the program here, so InitializeComponent never runs and the
                ' form never appears.
                Application.Exit()
                End
            End If
        Next

        InitializeComponent()

    End Sub

    Private Sub tmLoad_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmLoad.Tick
        DelayCount = DelayCount + 1

        ' With DelayTotal 3, ticks 1 to 3 show "Wait 3", "Wait 2" and "Wait 1 secs", and tick 4
        ' enables Next.
        If DelayCount > DelayTotal Then
            tmLoad.Stop()
            btnNext.Enabled = True
            btnNext.Text = "Next"
        Else
            btnNext.Text = "Wait " & CStr(DelayTotal + 1 - DelayCount) & " secs"
        End If

    End Sub
    Private Sub garvidexPromotionForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        btnNext.Enabled = False


    End Sub

    Protected Sub GenerateDelay()
        Thread.Sleep(4000)
        btnNext.Enabled = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Me.Close()
        End

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        SellerDeckStatCounter.Show()
        Me.Close()

    End Sub

   
    Private Sub btnExit_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.GotFocus

    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted

        ' The countdown starts only when the page has finished loading.
        tmLoad.Interval = 1000
        tmLoad.Start()

    End Sub

End Class
