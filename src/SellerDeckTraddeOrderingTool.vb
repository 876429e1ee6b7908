''' <summary>
''' Runs the CustomisedManager reordering on a background worker and puts its returned text, or any
''' exception message, into the main form's status strip, marshalling to the UI thread when needed.
''' </summary>
Public Class SellerDeckTraddeOrderingTool

    Public Delegate Sub SetStatusText_Delegate(ByVal Label As System.Windows.Forms.StatusStrip, ByVal text As String)


    Public Overrides Sub BgWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        Try
            SetStatusText_ThreadSafe(ssMainForm, garvidex.Actinic.BLL.CustomisedManager.ReOrderPermutationsToChoiceOrder(Me))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly, "Error!")
            SetStatusText_ThreadSafe(ssMainForm, "Error!: " & ex.Message)
        End Try

    End Sub
    Public Sub SetStatusText_ThreadSafe(ByVal Label As System.Windows.Forms.StatusStrip, _
                                        ByVal text As String)

        If Label.InvokeRequired Then
            Dim d As New SetStatusText_Delegate(AddressOf SetStatusText_ThreadSafe)
            ' Calls this same method again on the form's thread, where InvokeRequired is false, so
            ' the else branch does the update.
            Me.Invoke(d, New Object() {Label, text})

        Else
            ' The strip draws no Text of its own, so the message goes into a status label on it.
            If Not Label.Items.ContainsKey("tsStatus") Then Label.Items.Add(text).Name = "tsStatus"
            ' Repeated calls overwrite the one named item rather than adding more labels.
            Label.Items("tsStatus").Text = text
        End If

    End Sub
End Class
