''' <summary>
''' Confirmation dialog whose caller sets the message text and both button captions through
''' InitTextButtons before showing it, then reads DialogResult, which each button handler sets
''' before closing the form.
''' </summary>
Public Class DialogGeneral

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Text is passed ByRef but only read here, so the caller's string is left unchanged.
    ''' </summary>
    Sub InitTextButtons(ByRef Text As String, OKbutText As String, CancelButText As String)
        TextBox1.Text = Text
        OK_Button.Text = OKbutText
        Cancel_Button.Text = CancelButText
    End Sub
End Class
