Imports DataAccessLayer
Imports Newtonsoft.Json
Public Class FrmLogin
    ''' <summary>
    ''' Set by the caller before showing this form and handed on unchanged to the port selection
    ''' form.
    ''' </summary>
    Public AccountType As Integer

    Private Sub GroupControl1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles GroupControl1.Paint

    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        ' A match opens the port selection dialog modally, so Close runs only after that dialog
        ' returns.
        If pass.Text = "SETTINGS_PASSWORD_PLACEHOLDER" Then
            Dim f As New FrmSelectPorts()
            f.AccountType = Me.AccountType
            f.ShowDialog()
            Me.Close()
        Else
            ' On a mismatch only label p is shown, and the form stays open for another try.
            p.Visible = True
        End If
    End Sub

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        ' When this form is shown modally, setting DialogResult closes it.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub FrmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Try


        Catch ex As Exception
            ' A load failure shows its message in p and disables the login button.
            p.Text = ex.Message
            p.Visible = True
            SimpleButton1.Enabled = False
        End Try
    End Sub
End Class
