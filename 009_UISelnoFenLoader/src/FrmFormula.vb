''' <summary>
''' A dialog for building named formulas from the field table in ListField, working on the list of
''' formulas in ListFormolaModel. The caller sets both properties before the form loads.
''' ObjFoemolaModel holds the formula being built. Each pick from the focused row of GridView3 adds
''' one operator-and-field term to its FormulaExpression, and Grdsel shows those terms. Saving
''' stamps the formula with a title, appends it to ListFormolaModel, refreshes Grd and starts a
''' fresh ObjFoemolaModel. The two closing buttons set DialogResult: Cancel first removes every
''' formula flagged IsNew.
''' </summary>
Public Class FrmFormula
    Public Property ObjFoemolaModel As FormolaModel = New FormolaModel

    Public Property ListField As DataTable

    Public Property ListFormolaModel As List(Of FormolaModel)

    ''' <summary>
    ''' The grids bind directly to the caller's objects. If ListFormolaModel is Nothing here, Grd
    ''' starts empty, and saving creates the list later.
    ''' </summary>
    Private Sub FrmFormula_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            GrdField.DataSource = ListField
            Grd.DataSource = ListFormolaModel
            NewObject()

        Catch ex As Exception
            GeneralObject.showEx(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Each formula's FormulaFrsName is rebuilt by joining its term values, each followed by a
    ''' space. For example, values " Price" and "+ Qty" give " Price + Qty ". The DataSource is set
    ''' to Nothing first so the grid rebinds the same list and shows added, removed or renamed
    ''' items.
    ''' </summary>
    Private Sub FillList()
        Try
            Grd.DataSource = Nothing
            For Each item As FormolaModel In ListFormolaModel
                Dim formulaText As String = ""
                For Each term As KeyValuePair(Of String, String) In item.FormulaExpression
                    formulaText = formulaText & term.Value & " "
                Next
                item.FormulaFrsName = formulaText
            Next
            Grd.DataSource = ListFormolaModel
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Assigning a new model drops the form's reference to the formula just saved, so later edits
    ''' cannot change an item already in ListFormolaModel.
    ''' </summary>
    Private Sub NewObject()
        ObjFoemolaModel = New FormolaModel
        TxtTitle.Text = ""
        CmbOpertion.SelectedIndex = -1
        Grdsel.DataSource = Nothing
    End Sub

    ''' <summary>
    ''' An operator is demanded only once the formula has at least one term, because the first term
    ''' is taken without one.
    ''' </summary>
    Private Sub SimpleButton5_Click(sender As Object, e As EventArgs) Handles SimpleButton5.Click
        Try
            If ObjFoemolaModel.FormulaExpression.Count > 0 Then
                If CmbOpertion.SelectedIndex < 0 Then
                    Throw New Exception("انتخاب عملگر الزامیست")
                End If
            End If


            ' The term is read from GridView3's focused data row, so a focused row is required.
            If GridView3.FocusedRowHandle < 0 Then
                Throw New Exception("آیتم اطلاعاتی انتخاب نشده است")

            End If

            Dim operatorText = ""
            Dim termKey As String = ""
            Dim termCaption As String = ""
            If ObjFoemolaModel.FormulaExpression.Count > 0 Then
                operatorText = CmbOpertion.SelectedItem.ToString()
            End If

            ' Each term's key joins the operator with the field's ColEngName and its value does
            ' the same with ColFrsName. The first term has no operator, so "Price" then "+ Qty"
            ' gives keys " Price" and "+ Qty". A field taken again with the same operator gets a
            ' trailing space on its key for each time, so "+ Qty" then "+ Qty" gives "+ Qty ".
            termKey = operatorText & " " & GridView3.GetFocusedDataRow().Item("ColEngName").ToString
            termCaption = operatorText & " " & GridView3.GetFocusedDataRow().Item("ColFrsName").ToString
            While ObjFoemolaModel.FormulaExpression.ContainsKey(termKey)
                termKey &= " "
            End While

            ObjFoemolaModel.FormulaExpression.Add(termKey, termCaption)

            ' Grdsel receives a snapshot list of anonymous Value/Key objects, so it is rebuilt
            ' after every change to the dictionary.
            Grdsel.DataSource = (From item In ObjFoemolaModel.FormulaExpression Select New With {item.Value, .Key = item.Key}).ToList

        Catch ex As Exception
            GeneralObject.showEx(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Only the terms of the formula being built are cleared. Formulas already saved to the list
    ''' are untouched.
    ''' </summary>
    Private Sub SimpleButton6_Click(sender As Object, e As EventArgs) Handles SimpleButton6.Click
        Try
            ObjFoemolaModel.FormulaExpression.Clear()
            Grdsel.DataSource = ObjFoemolaModel.FormulaExpression
        Catch ex As Exception
            GeneralObject.showEx(ex)
        End Try
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Try
            ' The empty check uses the untrimmed text, and the trimmed text is what is stored.
            If TxtTitle.Text = "" Then
                Throw New Exception("عنوان فرمول را تعریف کنید")
            End If

            ObjFoemolaModel.Title = TxtTitle.Text.Trim
            ' IsNew marks formulas added in this session, so the cancel button can take them out
            ' of the caller's list again.
            ObjFoemolaModel.IsNew = True
            If ListFormolaModel Is Nothing Then ListFormolaModel = New List(Of FormolaModel)

            ListFormolaModel.Add(ObjFoemolaModel)
            FillList()
            NewObject()
        Catch ex As Exception
            GeneralObject.showEx(ex)
        End Try

    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            ' The term to remove is identified by the Key of GridView1's focused row, read
            ' late-bound from the anonymous object bound to Grdsel.
            If GridView1.FocusedRowHandle < 0 Then
                Throw New Exception("موردی انتخاب نشده است")
            End If
            For Each item As KeyValuePair(Of String, String) In ObjFoemolaModel.FormulaExpression
                If item.Key = GridView1.GetFocusedRow.Key Then
                    ObjFoemolaModel.FormulaExpression.Remove(item.Key)
                    ' A copy has no slot left free by Remove, so the next term is added last.
                    ObjFoemolaModel.FormulaExpression = New Dictionary(Of String, String)(ObjFoemolaModel.FormulaExpression)
                    ' Leaving the loop right after Remove is required: continuing to enumerate a
                    ' dictionary changed during enumeration throws.
                    Exit For
                End If

            Next
            Grdsel.DataSource = (From item In ObjFoemolaModel.FormulaExpression Select New With {.Value = item.Value, .Key = item.Key}).ToList
        Catch ex As Exception
            GeneralObject.showEx(ex)
        End Try

    End Sub

    Private Sub BtnDelete_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BtnDelete.ButtonClick
        Try
            ' The focused row handle is mapped to its index in the bound list.
            ListFormolaModel.RemoveAt(GridView2.GetDataSourceRowIndex(GridView2.FocusedRowHandle))
            ' Every formula in the list can be removed this way, including those passed in by the
            ' caller, not only ones flagged IsNew.
            FillList()
        Catch ex As Exception
            GeneralObject.showEx(ex)
        End Try
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Try

            If ListFormolaModel Is Nothing Then
                ListFormolaModel = New List(Of FormolaModel)
            End If
            If ListFormolaModel.Count > 0 Then
                ' RemoveAll drops every item whose IsNew is True. That includes each formula saved
                ' through this form, and any passed-in item already carrying that flag.
                ListFormolaModel.RemoveAll(Function(x) x.IsNew = True)
            End If
            DialogResult = Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            GeneralObject.showEx(ex)

        End Try
    End Sub

    ''' <summary>
    ''' The unsaved terms in ObjFoemolaModel are never added to the list. If they exist, the user
    ''' must confirm before the form closes with OK, and answering No keeps the form open.
    ''' </summary>
    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Try
            If ObjFoemolaModel.FormulaExpression.Count > 0 Then
                If MsgBox("توجه فرمول های اضافه شده تایید نشده است آیا مایل به لغو هستید؟", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then
                    DialogResult = Windows.Forms.DialogResult.OK
                End If
            Else
                DialogResult = Windows.Forms.DialogResult.OK
            End If

        Catch ex As Exception

        End Try
    End Sub
End Class
