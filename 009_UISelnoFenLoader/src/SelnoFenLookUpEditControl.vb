' Wraps a UISelnoFenLookUpEdit lookup editor with a caption label. It exposes the editor's current
' value and selected data row, and re-raises each value change as SelectValueChanged carrying
' both. The editor is filled on Load when its ObjectName is set, or on demand through Fill. The
' UISelnoFenLookUpEdit property can swap in a different editor, which then drives the event.
Imports CysaDex
Imports BussinessLayer
Imports FarsiLibrary.Win
Public Class SelnoFenLookUpEditControl
    Public Delegate Sub SelectValueChangedEventHandler(ByVal PSelectedObject As Object, ByVal PEditValue As Object)
    Public Event SelectValueChanged As SelectValueChangedEventHandler

    ''' <summary>
    ''' Default caption; this class writes Lbl.Text only in the ObjectNameFrs setter.
    ''' </summary>
    Private _Tilte As String = "موضوع آبجکت"

#Region "Property"
    Public ReadOnly Property SelectedObject() As Object
        Get
            Return UiSelnoFenLookUpEdit1.GetSelectedDataRow
        End Get
    End Property
    Public Property SelectedValue() As Object
        Get
            Return UiSelnoFenLookUpEdit1.EditValue
        End Get
        Set(ByVal value As Object)
            ' Any exception from assigning EditValue is caught and dropped, so a caller setting a
            ' value never sees an error.
            Try

                UiSelnoFenLookUpEdit1.EditValue = (value)

            Catch ex As Exception

            End Try
        End Set
    End Property
    Public Property ObjectNameFrs() As String
        Get
            Return _Tilte
        End Get
        Set(ByVal value As String)
            _Tilte = value
            ' The label shows the trimmed caption while the getter returns it untrimmed.
            Lbl.Text = _Tilte.Trim
        End Set
    End Property
    Public Property UISelnoFenLookUpEdit() As UISelnoFenLookUpEdit
        Get
            Return UiSelnoFenLookUpEdit1
        End Get
        Set(ByVal value As UISelnoFenLookUpEdit)
            ' Because the field is WithEvents, the edit handler moves to the new editor, and the
            ' new editor takes the old editor's place in its container.
            Dim oldEditor As UISelnoFenLookUpEdit = UiSelnoFenLookUpEdit1
            ' If value is Nothing, is the same editor, or the old editor has no parent, only the
            ' field is replaced and nothing is moved in the container.
            If value IsNot Nothing AndAlso oldEditor IsNot Nothing AndAlso value IsNot oldEditor AndAlso oldEditor.Parent IsNot Nothing Then
                Dim host As System.Windows.Forms.Control = oldEditor.Parent
                value.Dock = oldEditor.Dock
                value.Bounds = oldEditor.Bounds
                host.Controls.Remove(oldEditor)
                host.Controls.Add(value)
            End If
            UiSelnoFenLookUpEdit1 = value
        End Set
    End Property
#End Region
#Region "Method"
    Public Sub Fill()
        Try

            UiSelnoFenLookUpEdit1.Fill()

        Catch ex As Exception
            ' Errors go back to the caller here, while the Load handler shows them in a message
            ' box instead.
            Throw ex

        End Try
    End Sub


    Private Sub SelnoFenLookUpEditControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            If UiSelnoFenLookUpEdit1.ObjectName <> "" Then
                UiSelnoFenLookUpEdit1.Fill()
            End If
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub
#End Region

    Private Sub UiSelnoFenLookUpEdit1_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UiSelnoFenLookUpEdit1.EditValueChanged
        ' A cleared value, or one with no matching row, is reported with no selected record.
        If Not SelectedObject Is Nothing Then
            RaiseEvent SelectValueChanged(SelectedObject, UiSelnoFenLookUpEdit1.EditValue)
        Else
            RaiseEvent SelectValueChanged(Nothing, UiSelnoFenLookUpEdit1.EditValue)
        End If


    End Sub

End Class
