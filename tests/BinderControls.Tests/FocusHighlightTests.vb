Imports BinderControls

''' <summary>
''' 008's focus highlight on the suite's text editors, as the user sees it: the colour of the box
''' the editor shows its text in.
''' </summary>
Public Class FocusHighlightTests

    <Fact>
    Public Sub AFocusedTextEditTurnsYellowAndBackToWhite()
        Using frm As New Form
            Dim pnl As New Panel
            Dim txtName As New DevExpress.XtraEditors.TextEdit With {.Name = "txtName"}
            Dim txtCode As New DevExpress.XtraEditors.TextEdit With {.Name = "txtCode"}
            pnl.Controls.AddRange({txtName, txtCode})
            frm.Controls.Add(pnl)
            Call New BinderSetting().FocuseSetting(frm)
            frm.Show()
            Dim shown = Function(t As Control) t.Controls.OfType(Of TextBox)().Single().BackColor
            txtName.Focus()
            Application.DoEvents()
            Assert.Equal(Color.Yellow, shown(txtName))
            Assert.Equal(SystemColors.Window, shown(txtCode))
            txtCode.Focus()
            Application.DoEvents()
            Assert.Equal(Color.FromArgb(-1), shown(txtName))
            Assert.Equal(Color.Yellow, shown(txtCode))
        End Using
    End Sub
End Class
