Imports System.Reflection
Imports DataAccessLayer
Imports DevExpress.XtraEditors.Controls
Imports UISelnoFenLoader

''' <summary>The part's lookup edit as a user works it: its list opened and a row picked.</summary>
Public Class LookupTests
    Implements IDisposable

    Private ReadOnly Ui As New Ui

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Dispose()
    End Sub

    <Fact>
    Public Sub SelnoFenLookUpEditControlOpensItsListByButtonOrF4AndTakesThePickedRow()
        Dim unit = Rows.TaskUnit(1)
        Try
            Dim control As New SelnoFenLookUpEditControl
            Dim edit = control.UISelnoFenLookUpEdit
            edit.ObjectName = "BI_TaskUnit"
            edit.ValueMember = "ID"
            edit.DisplayMemeber = "Description"
            Ui.Show(control)
            ' The drop-down button stays beside the designer's Delete button and opens the list.
            Dim buttons = edit.Controls.OfType(Of FlowLayoutPanel).Single().Controls.OfType(Of Button)()
            buttons.Single(Function(b) CType(b.Tag, EditorButton).Kind = ButtonPredefines.Combo).PerformClick()
            Dim list = PopupGrid(edit)
            Dim row = list.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells(0).Value) = unit.Description)
            list.CurrentCell = row.Cells(0)
            GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(list, New Object() {New DataGridViewCellEventArgs(0, row.Index)})
            Assert.Equal(unit.ID, control.SelectedValue)
            Assert.Null(Ui.Part(Of ToolStripDropDown)(edit, "PopupForm"))
            ' F4 opens it from the keyboard.
            Ui.Press(edit, Keys.F4)
            Dim open = PopupGrid(edit)
            Assert.True(open.Rows.Count > 0)
            ' The open list goes with its editor, not to a finalizer.
            control.Dispose()
            Assert.True(open.IsDisposed)
        Finally
            Rows.Remove(unit)
        End Try
    End Sub

    ''' <summary>The grid of rows in the lookup's open drop-down.</summary>
    Private Shared Function PopupGrid(ByVal edit As Control) As DataGridView
        Dim popup = Ui.Part(Of ToolStripDropDown)(edit, "PopupForm")
        Assert.True(popup.Visible)
        Return CType(CType(popup.Items(0), ToolStripControlHost).Control, DataGridView)
    End Function
End Class
