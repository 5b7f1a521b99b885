Option Explicit On
Public Class frmTrialInfo
	Inherits System.Windows.Forms.Form

	Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

		' Only the OK click uses up a run; closing from the title bar does not.
		Call SubtractLicRun()
		Me.Close()

	End Sub

	Private Sub frmTrialInfo_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		' Get license data from Main form
		txtRunsLeft.Text = frmMain.g_LicNumberRuns.ToString()
		Dim dtsDaysLeft As TimeSpan = frmMain.g_LicExpirationDate.Subtract(Now)
		' Days drops the partial day, so 1 day 23 hours left shows 1.
		Dim intDaysLeft As Integer = dtsDaysLeft.Days
		If intDaysLeft < 0 Then
			intDaysLeft = 0
		End If

		txtDaysLeft.Text = intDaysLeft

		btnOk.Select()

		' Send the Splash Cover or Expired Form to the back
		frmSplash.SendToBack()

		' Set this form infront of the desktop
		Me.BringToFront()
		Me.Activate()

	End Sub

End Class
