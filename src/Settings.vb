' Loads the two day-count settings into numeric spinners when the form opens, and on Save writes
' them back as integers, persists them and closes.
Option Explicit On 
Option Strict On

Public Class Settings

    Private Sub Settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not IsNothing(My.Settings.DefaultDays) Then _
          Me.NumericUpDown1.Value = Convert.ToDecimal(My.Settings.DefaultDays)

        If Not IsNothing(My.Settings.HistoryDays) Then _
          Me.NumericUpDown2.Value = Convert.ToDecimal(My.Settings.HistoryDays)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Convert.ToInt32 rounds any fractional spinner value (to even on .5), and Save must run
        ' before Close or the values are lost.
        My.Settings.DefaultDays = Convert.ToInt32(Me.NumericUpDown1.Value)
        My.Settings.HistoryDays = Convert.ToInt32(Me.NumericUpDown2.Value)
        My.Settings.Save()
        Me.Close()
    End Sub

End Class
