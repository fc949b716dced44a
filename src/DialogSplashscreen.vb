''' <summary>
''' Splash dialog that shows the application title; InitialSetup chooses which buttons appear, and
''' both buttons hide the form rather than close it, so the same instance can be shown again.
''' </summary>
Public Class DialogSplashscreen
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Hide()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        ' Cancel also sets the DoCancel flag on the default Form1 instance, which stays set after
        ' this dialog hides.
        Form1.DoCancel = True
        Me.Hide()
    End Sub
    Sub InitialSetup(ShowOK As Boolean, ShowCancel As Boolean)
        OK_Button.Visible = ShowOK
        Cancel_Button.Visible = ShowCancel
    End Sub
    Private Sub DialogSplashscreen_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Label1.Text = My.Application.Info.Title
    End Sub
End Class
