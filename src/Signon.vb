Public Class Signon


    Public Shared btuserPass As String
    Public Shared btuserName As String

    ''' <summary>
    ''' Runs on Enter too, since Logon is the form's AcceptButton.
    ''' </summary>
    Sub Logon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Logon.Click

        ' Set these values back to the main form, close the dialog

        Form1.btuserName = UserIDVal.Text
        ' At most 25 characters, set by the textbox MaxLength.
        Form1.btuserPass = UserPassVal.Text

        Me.Close()

    End Sub

End Class
