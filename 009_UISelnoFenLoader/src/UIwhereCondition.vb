Imports GeneralObjects
Imports DataAccessLayer
Imports DevExpress.XtraEditors.Controls
Imports CysaDex
Imports UISelnoFenLoader.FrmFormula

''' <summary>
''' Builds report queries from user input: which fields to show, a list of filter conditions,
''' parenthesised groups of those conditions, and formula columns. LoadControl must run first,
''' because it creates the condition table, builds the search model for the given object, fills both
''' field lists and loads the saved-report list. Reading ConditionExpression runs
''' OnConditionChanged, which joins the condition rows into one WHERE expression and uses each row's
''' ExpNumber for grouping. GetSelectColumn, FromCluse and GetFormulaField turn the chosen fields
''' and formulas into SQL text. The toolbar handlers save, load and delete report definitions
''' through the business layer.
''' </summary>
Public Class UIWhereCondition
    ''' <summary>
    ''' Raised with the freshly rebuilt condition expression, both from SimpleButton1 and after a
    ''' saved report has been loaded.
    ''' </summary>
    Public Event ShowReport(ByVal ConditionExpresstion As String)
    Public Event ShowResutZoom()
    ''' <summary>
    ''' Returns and replaces the same list instance held in ListOfModel, so a caller's edits show up
    ''' in GetFormulaField and in saving.
    ''' </summary>
    Public Property ListModelFormolua As List(Of FormolaModel)
        Get
            Return ListOfModel
        End Get
        Set(ByVal value As List(Of FormolaModel))
            ListOfModel = value
        End Set
    End Property
    ''' <summary>
    ''' Late-bound: it holds a CysaDex.SearchModel, and calls such as IsForiegnKey, FindFields and
    ''' FindCIData are resolved at run time.
    ''' </summary>
    Dim ObjBaseAdvancedSearch As Object
    ''' <summary>
    ''' One row per condition, with columns ID, Description (display text), Condition (SQL text),
    ''' ExpNumber (group) and IsSelected. It is created in LoadControl, so every other member needs
    ''' that call first.
    ''' </summary>
    Dim DtConditions As DataTable
    Private PSrvDataAccessNameSpace As String = "RenreNex.SelnoFenStructure"
    ''' <summary>
    ''' Fields chosen for output. It is a schema clone of SourceDt, so rows move between the two
    ''' tables by position.
    ''' </summary>
    Dim LstDataSelect As DataTable
    ''' <summary>
    ''' Copy of the field table minus the fields currently moved into LstDataSelect.
    ''' </summary>
    Dim SourceDt As DataTable
    Private _FullNameObject As String
    ''' <summary>
    ''' Formula definitions. LoadReports resets it to an empty list, so it is not Nothing after
    ''' LoadControl.
    ''' </summary>
    Dim ListOfModel As List(Of FormolaModel)
    Public Property SrvDataAccessNameSpace() As String
        Get
            Return PSrvDataAccessNameSpace
        End Get
        Set(ByVal value As String)
            PSrvDataAccessNameSpace = value
        End Set
    End Property

    Public Property FullNameObject() As String
        Get
            Return _FullNameObject
        End Get
        Set(ByVal value As String)
            _FullNameObject = value
        End Set
    End Property

    Private _SourceView As String
    Public Property SourceView() As String
        Get
            Return _SourceView
        End Get
        Set(ByVal value As String)
            _SourceView = value
        End Set
    End Property
    ''' <summary>
    ''' After a delete, the new first row may still start with a connective. This strips it so the
    ''' expression does not begin with an operator. Any exception, such as no rows remaining or text
    ''' shorter than the removal length, is caught and ignored.
    ''' </summary>
    Private Sub ValidateConditionExpression()
        Try
            If DtConditions.Rows(0).Item("Condition").ToString.Trim.ToLower.StartsWith("and") Or DtConditions.Rows(0).Item("Condition").ToString.Trim.ToLower.StartsWith("or") Then

                ' Drops the first four characters of the SQL condition and puts a single space in
                ' front.
                DtConditions.Rows(0).Item("Condition") = " " & DtConditions.Rows(0).Item("Condition").ToString.Remove(0, 4)
                ' The description loses three characters when it starts with the prefix tested
                ' here, and two characters otherwise.
                DtConditions.Rows(0).Item("Description") = " " & DtConditions.Rows(0).Item("Description").ToString.Remove(0, If(DtConditions.Rows(0).Item("Description").ToString.StartsWith(" یا"), 3, 2))
            End If
        Catch ex As Exception
        End Try
    End Sub
    Dim _ConditionExpression As String
    ''' <summary>
    ''' The getter rebuilds the expression on every read, so it always reflects the current rows.
    ''' Reading it before LoadControl fails because DtConditions is still Nothing.
    ''' </summary>
    Public ReadOnly Property ConditionExpression() As String
        Get
            OnConditionChanged()
            Return _ConditionExpression
        End Get
    End Property
    ''' <summary>
    ''' Maps the third dot-separated segment of each selected field's first column to its second
    ''' column. A value such as "x.Tbl.Col" gives the key "Col". A repeated segment makes
    ''' Dictionary.Add throw, and fewer than three segments gives an index error; both are rethrown.
    ''' </summary>
    Public Function GetDisctionary() As Object
        Try
            Dim Res As New Dictionary(Of String, String)

            For Each Row As DataRow In LstDataSelect.Rows
                Res.Add(Row.Item(0).ToString.Split(".")(2), Row.Item(1))
            Next
            Return Res
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Fills the saved-report combo with "ID:Description" entries. The load, delete and search
    ''' handlers split that text on ":" to get the parts back.
    ''' </summary>
    Private Sub LoadReports()
        Try
            cmbSearchlist.Items.Clear()
            ' The formula list is cleared here, so formulas are dropped whenever the list reloads:
            ' in LoadControl, after a save and after a delete.
            ListOfModel = New List(Of FormolaModel)
            Dim ObjSearch = New BussinessLayer.SelnoFenReportLayer

            For Each Src In ObjSearch.FindAll
                cmbSearchlist.Items.Add(Src.ID & ":" & Src.Description)
            Next
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Builds the comma-separated SELECT list. A plain field "x.Tbl.Col" becomes "Tbl.Col". A
    ''' foreign key becomes "Col.Field as Col", where Field comes from GetSelectedField and Col is
    ''' the join alias that FromCluse creates.
    ''' </summary>
    Public Function GetSelectColumn() As String
        Try
            Dim Res As String = ""
            Dim lst As String
            Dim ColumnName As String
            For Each Row As DataRow In LstDataSelect.Rows
                ColumnName = Row.Item(0).ToString.Split(".")(2)
                Dim IsFk As Boolean = ObjBaseAdvancedSearch.IsForiegnKey(ColumnName)
                ' A foreign key whose GetSelectedField returns "" falls through to the plain
                ' "Tbl.Col" form below.
                If IsFk Then
                    lst = ObjBaseAdvancedSearch.GetSelectedField(ColumnName)
                Else
                    lst = ""
                End If
                If lst = "" Then
                    lst = Row.Item(0).ToString.Split(".")(1) + "." + Row.Item(0).ToString.Split(".")(2)
                Else
                    ' The five pieces concatenate to "Col" + "." + field + " as " + "Col". For
                    ' example, CityID with field Title gives "CityID.Title as CityID".
                    Dim SplitSt(4) As String
                    SplitSt(0) = Row.Item(0).ToString.Split(".")(2)
                    SplitSt(1) = "."
                    SplitSt(2) = lst
                    SplitSt(3) = " as "
                    SplitSt(4) = Row.Item(0).ToString.Split(".")(2)
                    lst = String.Concat(SplitSt)
                End If

                ' Wrapping both sides in commas makes this a whole-entry match. Res always ends
                ' with a comma, so "Tbl.Col" does not match inside "Tbl.Col2".
                If Not ("," + Res).Contains("," + lst + ",") Then
                    Res += lst + ","
                End If
            Next
            ' Removes the trailing comma. The result is "" when no fields are selected.
            Return Res.Trim(",")
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Starts from PSource and adds one LEFT JOIN per selected foreign-key field, aliasing the
    ''' joined table by the column name. For example, PSource "Person" with FK CityID gives "Person
    ''' Left Join CityID On CityID.ID=Person.CityID".
    ''' </summary>
    Public Function FromCluse(ByVal PSource As String) As String
        Try
            Dim Res As String = PSource
            Dim ColumnName As String
            For Each Row As DataRow In LstDataSelect.Rows
                ColumnName = Row.Item(0).ToString.Split(".")(2)
                Dim IsFk As Boolean = ObjBaseAdvancedSearch.IsForiegnKey(ColumnName)
                If IsFk Then
                    Res += " Left Join " + ColumnName + " On " + ColumnName + ".ID=" + PSource + "." + ColumnName
                End If
            Next
            Return Res
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Binds the full field table to CmbFields for building conditions. A separate copy feeds
    ''' LstSource, so moving fields between the output lists never changes the condition combo.
    ''' </summary>
    Private Sub LoadCurrentFeild()
        Dim dt As DataTable = ObjBaseAdvancedSearch.FindFields()
        CmbFields.ValueMember = "ColEngName"
        CmbFields.DisplayMember = "ColFrsName"
        CmbFields.DataSource = dt
        SourceDt = dt.Copy
        LstSource.DisplayMember = "ColFrsName"
        LstSource.ValueMember = "ColEngName"
        LstSource.DataSource = SourceDt
    End Sub
    Private Sub loadFields()
        Try
            LoadCurrentFeild()
            LstDataSelect = New DataTable
            ' Clone copies only the schema, so the selected list starts empty but accepts rows in
            ' SourceDt's column order.
            LstDataSelect = SourceDt.Clone

            LstSelect.DisplayMember = "ColFrsName"
            LstSelect.ValueMember = "ColEngName"

            LstSelect.DataSource = LstDataSelect
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the search model and resets both field lists, which discards any current field
    ''' selection.
    ''' </summary>
    Private Sub RefreshMainObjectModel(ByVal pFullNameSvrObject As Object)
        ObjBaseAdvancedSearch = New CysaDex.SearchModel(pFullNameSvrObject)
        loadFields()
    End Sub

    ''' <summary>
    ''' Returns the text before ":" of the first non-blank logic-operator item that occurs anywhere
    ''' in PExp, or "" when none does. Because this is a substring test, item order decides which
    ''' operator wins.
    ''' </summary>
    Private Function FindOperator(ByVal PExp As String) As String
        Try
            Dim Res As String = ""

            For Each Item In CmbLogicOperators.Items
                If PExp.Contains(Item.ToString.Split(":")(0)) And Item.ToString.Trim <> "" Then
                    Return Item.ToString.Split(":")(0)
                End If
            Next
            Return Res
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Walks the rows in table order and opens a parenthesis whenever ExpNumber changes. Example:
    ''' rows "A=1"(0), "AND B=2"(1), "OR C=3"(1) and "AND D=4"(0) give "A=1 AND (B=2 OR C=3 )AND D=4
    ''' ". The connective of a row that starts a group is moved outside the bracket.
    ''' </summary>
    Private Sub OnConditionChanged()
        Try
            Dim ExpStr As String = ""
            Dim TxtSeparaterCahr As String
            If DtConditions.Rows.Count > 0 Then
                TxtSeparaterCahr = DtConditions.Rows(0).Item("Condition").ToString.Split(" ")(0)
                If TxtSeparaterCahr = "" Then
                    TxtSeparaterCahr = DtConditions.Rows(0).Item("Condition").ToString
                End If
                TxtSeparaterCahr = TxtSeparaterCahr.Substring(0, TxtSeparaterCahr.LastIndexOf(".") + 1)
            End If
            ' Every "?" in a condition's text becomes a space in the assembled expression.
            TxtSeparaterCahr = "?"
            Dim Prefix As String = ""
            Dim previousExpNumber As Integer = 0
            Dim isParenOpen = False
            _ConditionExpression = ""
            For Each R As DataRow In DtConditions.Rows
                ExpStr = R.Item("Condition").ToString
                ' previousExpNumber starts at 0, so leading rows with ExpNumber 0 stay
                ' unbracketed. A first row with a non-zero number opens a bracket immediately.
                If previousExpNumber <> R.Item("ExpNumber") And (Prefix = "") Then
                    Prefix = FindOperator(ExpStr)
                    If Not Prefix.Trim = "" Then
                        ' Removing the connective lets it be written before the bracket instead of
                        ' inside it.
                        ExpStr = ExpStr.Replace(Prefix, "").Trim
                    End If
                    ' Closes the previous group before writing the connective. A new bracket opens
                    ' only when the new ExpNumber is above 0, so returning to 0 leaves the
                    ' following rows ungrouped.
                    If isParenOpen Then
                        _ConditionExpression += ")"
                        _ConditionExpression += Prefix
                        isParenOpen = False
                        Prefix = ""
                        If R.Item("ExpNumber") > 0 Then
                            Prefix = "("
                            isParenOpen = True
                        End If
                    Else
                        _ConditionExpression += Prefix
                        Prefix = "("
                        isParenOpen = True
                    End If

                End If

                ' At this point Prefix is either "(" for a row that starts a group or "".
                If Prefix = "(" Then
                    ExpStr = Prefix & ExpStr
                Else
                    ExpStr = ExpStr & Prefix
                End If
                _ConditionExpression += ExpStr.Replace(TxtSeparaterCahr, " ") + " "
                Prefix = ""
                previousExpNumber = R.Item("ExpNumber")
            Next
            ' Closes a group that runs to the last row.
            If isParenOpen Then
                _ConditionExpression += ")"
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' For each formula, joins the keys of FormulaExpression into SQL text and the values into
    ''' display text, in enumeration order, and adds " [Title]". For example, keys Price, * and Qty
    ''' with title Total give "Price*Qty [Total]". Both strings are stored back on the item, and the
    ''' entries are joined with " , ".
    ''' </summary>
    Public Function GetFormulaField() As String
        Try
            Dim Res As String = ""
            Dim ItemStr As String = ""
            Dim ItemStrShow As String = ""
            Dim Item As FormolaModel
            If ListOfModel Is Nothing Then
                Return ""
            End If
            For Each Item In ListOfModel
                ItemStr = ""
                ItemStrShow = ""
                For Each KeyValue As KeyValuePair(Of String, String) In Item.FormulaExpression
                    ItemStr += KeyValue.Key
                    ItemStrShow += KeyValue.Value
                Next
                ItemStr = ItemStr + " [" + Item.Title + "]"
                ItemStrShow = ItemStrShow + " [" + Item.Title + "]"
                If Not Res.Contains(ItemStr) Then
                    Res += ItemStr + " , "
                End If
                Item.FormulaFrsName = ItemStrShow
                Item.FormulaEngName = ItemStr
            Next
            ' Strips the trailing " , " left by the loop.
            Res = Res.Trim(" "c, ","c)
            Return Res
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Passes only the type's simple Name, without its namespace, to the string overload.
    ''' </summary>
    Public Sub LoadControl(Of SrvTable)()
        Try
            LoadControl(GetType(SrvTable).Name)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Appends one condition row. Typed text is quoted with single quotes doubled, and a lookup
    ''' selection uses its ID as is. A "like" operator wraps the value in %. Operators starting with
    ''' "is" take no value. Every row after the first must have a logical connective.
    ''' </summary>
    Private Sub ADDCondition()
        Try
            Dim sqlOperator As String = " " + Cmboperators.Text.Split(":")(0) + " "
            Dim displayOperator As String = " " + Cmboperators.Text.Split(":")(0) + " "
            Dim ValueCmbStr As String
            If CmbCIValue.Visible Then
                ' This is the lookup's ID column, inserted unquoted into the SQL.
                ValueCmbStr = CmbCIValue.SelectedValue

            Else

                ' The '@...@' marker lets the regex below find the user's whole text even when it
                ' contains quotes. For example, O'Neil becomes '@O''Neil@'.
                ValueCmbStr = "'@" + TxtValue.Text.Replace("'", "''") + "@'"

            End If
            ' Operators starting with "is", such as is null and is not null, need no value. Any
            ' other operator with an empty value throws a validation message.
            If Cmboperators.Text.ToLower.StartsWith("is") Then
                ValueCmbStr = ""
            ElseIf ValueCmbStr = "" Then
                Throw New Exception("لطفا مقدار را مشخص کنید")
            End If
            ' sqlOperator is the text before ":" of the operator item, padded with spaces, so it
            ' is trimmed before matching.
            Select Case sqlOperator.ToLower.Trim

                Case "like"
                    displayOperator = " شامل "
                    ' The anchors require the marker to span the whole string, so a lookup ID
                    ' passes unchanged. (?s) keeps newlines in the text. '@O''Neil@' becomes
                    ' '%O''Neil%'.
                    ValueCmbStr = System.Text.RegularExpressions.Regex.Replace(ValueCmbStr, "(?s)^'@(.*)@'$", "'%$1%'")
                Case "is not null"
                    ValueCmbStr = ""
                Case "is null"
                    ValueCmbStr = ""
                Case Else
                    ValueCmbStr = System.Text.RegularExpressions.Regex.Replace(ValueCmbStr, "(?s)^'@(.*)@'$", "'$1'")

            End Select

            ' The first row needs no connective, but later rows must have one.
            If DtConditions.Rows.Count > 0 Then
                If CmbLogicOperators.Text.Trim = "" Then
                    CmbLogicOperators.Focus()
                    Throw New Exception("لطفا عملگر شرطی را انتخاب کنید")
                Else
                    ' The logic item's text after ":" goes into the description and the text
                    ' before ":" goes into the SQL. An item without ":" makes Split(":")(1) throw.
                    DtConditions.Rows.Add(Nothing, CmbLogicOperators.Text.Split(":")(1) & CmbFields.Text & displayOperator & ValueCmbStr, CmbLogicOperators.Text.Split(":")(0) & CmbFields.SelectedValue & sqlOperator & ValueCmbStr)
                End If

            Else
                DtConditions.Rows.Add(Nothing, CmbFields.Text & displayOperator & ValueCmbStr, CmbFields.SelectedValue & sqlOperator & ValueCmbStr)

            End If
            GrdCondition.DataSource = DtConditions
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Recreates the condition table from scratch, discarding earlier conditions. It then resets
    ''' the expression and SourceView, rebuilds the search model and field lists, and reloads the
    ''' saved reports, which also clears the formulas.
    ''' </summary>
    Public Sub LoadControl(ByVal FullNameSvrObject As String)
        Try
            DtConditions = New DataTable
            ' The auto-increment ID gives each row a unique key, which the delete handler uses to
            ' find the focused row.
            DtConditions.Columns.Add("ID", GetType(Integer)).AutoIncrement = True
            DtConditions.Columns.Add("Description")
            DtConditions.Columns.Add("Condition")
            ' ExpNumber 0 means the row is not in any group.
            DtConditions.Columns.Add("ExpNumber", GetType(Integer)).DefaultValue = 0
            ' Checkbox column read by the group and ungroup toolbar buttons.
            DtConditions.Columns.Add("IsSelected", GetType(Boolean)).DefaultValue = False
            GrdCondition.DataSource = DtConditions

            _ConditionExpression = ""
            _SourceView = ""
            _FullNameObject = FullNameSvrObject
            RefreshMainObjectModel(FullNameSvrObject)
            LoadReports()

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub UIWhereCondition_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CmbLogicOperators.SelectedIndex = 0
        Cmboperators.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Chooses how the value is entered. Field names containing bi_, mw_, creator or modifier, or
    ''' foreign keys, get a lookup list from FindCIData. Other fields get the free-text box.
    ''' </summary>
    Private Sub CmbFields_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbFields.SelectedIndexChanged
        Try
            Dim IsCIValue As Boolean = False
            IsCIValue = CmbFields.SelectedValue.ToString.ToLower.Contains("bi_") Or CmbFields.SelectedValue.ToString.ToLower.Contains("mw_") Or CmbFields.SelectedValue.ToString.ToLower.Contains("creator") Or CmbFields.SelectedValue.ToString.ToLower.Contains("modifier")
            If Not IsCIValue Then
                IsCIValue = ObjBaseAdvancedSearch.IsForiegnKey(CmbFields.SelectedValue.ToString.ToLower)
            End If

            If IsCIValue Then
                CmbCIValue.Visible = True
                Dim Vlt As DataTable = ObjBaseAdvancedSearch.FindCIData(CmbFields.SelectedValue)
                ' Clearing the source first keeps the new Display and Value members from being
                ' checked against the previous table's columns.
                CmbCIValue.DataSource = Nothing
                Dim DispStr As String = "Description"
                ' Displays Description, or FullName when only that column exists. If neither
                ' exists, DisplayMember stays "Description".
                If Not Vlt.Columns.Contains(DispStr) Then
                    If Vlt.Columns.Contains("FullName") Then
                        DispStr = "FullName"
                    End If
                End If

                CmbCIValue.DisplayMember = DispStr
                CmbCIValue.ValueMember = "ID"
                CmbCIValue.DataSource = Vlt
            Else
                CmbCIValue.Visible = False
            End If
            ' Exactly one value input is visible, and ADDCondition decides which one to read from
            ' CmbCIValue.Visible.
            TxtValue.Visible = Not CmbCIValue.Visible
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub SimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton3.Click
        Try
            ADDCondition()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Finds the focused grid row by its ID, deletes it, and re-checks the new first row. Errors
    ''' inside the inner block are ignored.
    ''' </summary>
    Private Sub DeleteBtn_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles DeleteBtn.ButtonClick
        Try
            If Not (GridView1.FocusedRowHandle < 0) Then
                If DtConditions.Rows.Count > 0 Then
                    Try
                        DtConditions.Select("ID='" & GridView1.GetDataRow(GridView1.FocusedRowHandle)("ID") & "'")(0).Delete()
                        ' Delete only marks the row. AcceptChanges removes it, so Rows(0) below
                        ' sees the next live row instead of a deleted one.
                        DtConditions.AcceptChanges()
                        ValidateConditionExpression()
                        GrdCondition.DataSource = DtConditions
                    Catch

                    End Try
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        ' Reading ConditionExpression rebuilds it from the current rows before the event is
        ' raised.
        RaiseEvent ShowReport(ConditionExpression)
    End Sub

    ''' <summary>
    ''' Moves the double-clicked field to the output list, skipping it when the same ColEngName is
    ''' already there. The row leaves SourceDt in either case. Errors, such as nothing being
    ''' selected, are ignored.
    ''' </summary>
    Private Sub LstSource_DoubleClick(sender As Object, e As System.EventArgs) Handles LstSource.DoubleClick
        Try

            If LstDataSelect.Select("ColEngName='" & DirectCast(LstSource.SelectedItem, System.Data.DataRowView).Row.Item(0) & "'").Length = 0 Then
                LstDataSelect.Rows.Add(DirectCast(LstSource.SelectedItem, System.Data.DataRowView).Row.Item(0), DirectCast(LstSource.SelectedItem, System.Data.DataRowView).Row.Item(1))
            End If
            SourceDt.Rows.Remove(DirectCast(LstSource.SelectedItem, System.Data.DataRowView).Row)
            Bind()
        Catch
        End Try
    End Sub
    Private Sub Bind()
        ' Reassigning the sources refreshes both list boxes after rows have moved.
        LstSource.DataSource = SourceDt
        LstSelect.DataSource = LstDataSelect
    End Sub
    ''' <summary>
    ''' Moves a field back from the output list to SourceDt without a duplicate check.
    ''' </summary>
    Private Sub LstSelect_DoubleClick(sender As Object, e As System.EventArgs) Handles LstSelect.DoubleClick
        Try
            SourceDt.Rows.Add(DirectCast(LstSelect.SelectedItem, System.Data.DataRowView).Row.Item(0), DirectCast(LstSelect.SelectedItem, System.Data.DataRowView).Row.Item(1))
            LstDataSelect.Rows.Remove(DirectCast(LstSelect.SelectedItem, System.Data.DataRowView).Row)
            Bind()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Saves the current definition as a new report. It needs at least one output field and a name,
    ''' and stores the fields, the conditions and one formula-detail row per formula token. It then
    ''' reloads the report list.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton1.Click
        Try
            If LstDataSelect.Rows.Count = 0 Then
                Throw New Exception("مورد جهت نمایش انتخاب نشده است")
            End If
            If txtSearchName.Text.Trim = "" Then
                Throw New Exception("نام گزارش را وارد نمایید")

            End If
            Using objSearch As New BussinessLayer.SelnoFenReportLayer(1)
                With objSearch.PropertyObject
                    .Description = txtSearchName.Text.Trim
                    .CreatedDate = BussinessLayer.GeneralObject.Today
                    .SubSystemName = ObjBaseAdvancedSearch.FullNameObject
                    For Each Row As DataRow In LstDataSelect.Rows
                        Dim SelectReport As New SelnoFenSelectReport
                        With SelectReport
                            .ColEngName = Row.Item("ColEngName").ToString
                            .ColFrsName = Row.Item("ColFrsName").ToString
                            ' The field rows record the object name with "Srv" removed.
                            .SubSystemName = _FullNameObject.Replace("Srv", "")
                        End With
                        .SelnoFenSelectReports.Add(SelectReport)
                    Next
                    For Each Row As DataRow In DtConditions.Rows
                        ' A DBNull group number is stored as 0 so CInt below gets a number.
                        If IsDBNull(Row.Item("ExpNumber")) Then
                            Row.Item("ExpNumber") = 0
                        End If
                        Dim ConditionReport As New SelnoFenConditionReport
                        With ConditionReport
                            .Condition = Row.Item("Condition").ToString
                            .Description = Row.Item("Description").ToString
                            .ExpNumber = CInt(Row.Item("ExpNumber").ToString)
                        End With
                        .SelnoFenConditionReports.Add(ConditionReport)
                    Next
                    ' Each token pair becomes its own detail row, with the formula title repeated
                    ' in FormulaExp. The load handler regroups the rows by that title.
                    For Each R As FormolaModel In ListOfModel
                        For Each K As KeyValuePair(Of String, String) In R.FormulaExpression
                            .SelnoFenFormulaDetails.Add(New SelnoFenFormulaDetail With {.FormulaEngName = K.Key, .FormulaFrsName = K.Value, .FormulaExp = R.Title})
                        Next
                    Next
                End With
                objSearch.Save(ObjectControl.Insert)
                txtSearchName.Text = ""
                MsgBox("گزارش ذخیره شد", MsgBoxStyle.Information, "توجه")
            End Using
            ' Reloading the list also empties ListOfModel, so the saved formulas leave the working
            ' state.
            LoadReports()
        Catch ex As Exception
            GeneralObject.showEx(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the working state with a saved report after confirmation. It restores output
    ''' fields, conditions and formulas, switches the search model if the report targets another
    ''' object, and raises ShowReport.
    ''' </summary>
    Private Sub ToolStripButton3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton3.Click
        Try
            If cmbSearchlist.SelectedItem Is Nothing Then
                Throw New Exception("موردی از لیست انتخاب نشده است")
            End If
            If MsgBox("آیا مطمئن به نمایش مورد انتخاب شده هستید؟", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "وضعیت جاری پاک می شود") <> MsgBoxResult.Yes Then
                Exit Sub
            End If
            LstDataSelect.Rows.Clear()
            DtConditions.Rows.Clear()
            Dim objSearch As New BussinessLayer.SelnoFenReportLayer(1)
            ' The ID is the text before ":" in the combo entry.
            objSearch.GetOne(CDec(cmbSearchlist.SelectedItem.ToString.Split(":")(0)))

            ' Takes the last dot segment, lowercased, without "srv". For example, "A.B.PersonSrv"
            ' gives "person".
            SourceView = objSearch.PropertyObject.SubSystemName.Split(".")(objSearch.PropertyObject.SubSystemName.Split(".").Length - 1).ToLower.Replace("srv", "")
            _FullNameObject = objSearch.PropertyObject.SubSystemName

            For Each R As SelnoFenSelectReport In objSearch.PropertyObject.SelnoFenSelectReports
                LstDataSelect.Rows.Add(R.ColEngName, R.ColFrsName)
            Next
            For Each R As SelnoFenConditionReport In objSearch.PropertyObject.SelnoFenConditionReports
                ' A stored ExpNumber of Nothing is treated as ungrouped.
                If R.ExpNumber Is Nothing Then
                    R.ExpNumber = 0
                End If
                Dim Row As DataRow = DtConditions.NewRow
                Row.Item("Description") = R.Description
                Row.Item("Condition") = R.Condition
                Row.Item("ExpNumber") = R.ExpNumber
                DtConditions.Rows.Add(Row)
            Next
            ListOfModel = New List(Of FormolaModel)
            For Each Row As SelnoFenFormulaDetail In objSearch.PropertyObject.SelnoFenFormulaDetails
                Dim Item As New FormolaModel
                ' The first detail row with a given title builds the whole formula from every row
                ' sharing that title. Later rows with the same title are skipped.
                If ListOfModel.Where(Function(x) x.Title = Row.FormulaExp).FirstOrDefault Is Nothing Then
                    Item.Title = Row.FormulaExp
                    For Each Fiels In objSearch.PropertyObject.SelnoFenFormulaDetails.Where(Function(x) x.FormulaExp = Row.FormulaExp).ToList
                        Item.FormulaExpression.Add(Fiels.FormulaEngName, Fiels.FormulaFrsName)
                    Next
                    Item.IsNew = False
                    ListOfModel.Add(Item)
                End If
            Next
            ' Rebuilds the model and both field lists only when the report's object differs.
            ' LstDataSelect keeps the rows just loaded.
            If _FullNameObject <> ObjBaseAdvancedSearch.FullNameObject Then
                ObjBaseAdvancedSearch = New CysaDex.SearchModel(_FullNameObject)
                LoadCurrentFeild()
            End If
            Bind()

            ' Setting the source to Nothing and back forces the grid to rebind.
            GrdCondition.DataSource = Nothing
            GrdCondition.DataSource = DtConditions
            RaiseEvent ShowReport(ConditionExpression)
        Catch ex As Exception
            GeneralObject.showEx(ex)
        End Try
    End Sub

    Private Sub ToolStripButton2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton2.Click

        Try
            If cmbSearchlist.SelectedItem Is Nothing Then
                Throw New Exception("موردی از لیست انتخاب نشده است")
            End If
            If MsgBox("آیا مطمئن به حذف مورد انتخاب شده هستید؟", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "توجه") <> MsgBoxResult.Yes Then
                Exit Sub
            End If
            ' CDec turns the ID text into a number. Formatting it with the invariant culture keeps
            ' the SQL number independent of the user's locale.
            GeneralRule.Exec("Delete from SelnoFenReport Where ID=" & CDec(cmbSearchlist.SelectedItem.ToString.Split(":")(0)).ToString(System.Globalization.CultureInfo.InvariantCulture))
            MsgBox("گزارش با موفقیت حذف شده است", MsgBoxStyle.Information, "")
            LoadReports()
        Catch ex As Exception
            GeneralObject.showEx(ex)
        End Try
    End Sub

    Private Sub ToolStripButton4_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton4.Click
        Try
            Dim Frm As New FrmReportSearch

            If Frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                cmbSearchlist.SelectedItem = Frm.SelnoFenSearchName
                ' Entries are "ID:Description", so the match uses the text after ":". The first
                ' matching entry is selected.
                For I = 0 To cmbSearchlist.Items.Count - 1

                    If cmbSearchlist.Items(I).ToString.Split(":")(1) = Frm.SelnoFenSearchName.ToString Then
                        cmbSearchlist.SelectedIndex = I
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception
            GeneralObject.showEx(ex)
        End Try
    End Sub

    Private Sub TxtValue_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TxtValue.KeyDown
        Try
            ' Pressing Enter in the value box adds the condition, just like the add button.
            If e.KeyCode = Keys.Enter Then

                ADDCondition()

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub ToolStripButton5_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton5.Click
        Try
            ' Moving focus to the buttons takes it off the grid, so a checkbox still being edited
            ' is committed before IsSelected is read.
            SimpleButton1.Focus()
            SimpleButton3.Focus()
            If DtConditions.Select("IsSelected=True").Count = 0 Then
                Throw New Exception("کاربر گرامی جهت ساختن عبارت شرطی چند مورد را انتخاب فرمایید")
            End If
            Me.Cursor = Cursors.WaitCursor
            ' The new group number is one above the highest ExpNumber among unselected rows. For
            ' example, unselected 0 and 3 give 4, and with every row selected the default 1 gives
            ' 2.
            Dim MaxValue As Integer = 1
            Dim UnselectedMax As Object = DtConditions.Compute("Max(ExpNumber)", "IsSelected=false")
            If Not IsDBNull(UnselectedMax) Then MaxValue = UnselectedMax
            ' Numbers are assigned first and the flags cleared in a second pass. Select is re-run
            ' each time, so clearing a flag cannot change the set being numbered.
            For Each R As DataRow In DtConditions.Select("IsSelected=True")

                R.Item("ExpNumber") = MaxValue + 1
            Next
            For Each R As DataRow In DtConditions.Select("IsSelected=True")

                R.Item("IsSelected") = False

            Next
            ' Commits the edits so the grid shows the new numbers.
            DtConditions.AcceptChanges()
            GrdCondition.DataSource = DtConditions
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the selected rows back to ExpNumber 0, the ungrouped value, and clears their flags.
    ''' </summary>
    Private Sub ToolStripButton6_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton6.Click
        Try
            SimpleButton1.Focus()
            SimpleButton3.Focus()
            If DtConditions.Select("IsSelected=True").Count = 0 Then
                Throw New Exception("کاربر گرامی جهت ساختن عبارت شرطی چند مورد را انتخاب فرمایید")
            End If
            Me.Cursor = Cursors.WaitCursor

            Dim MaxValue As Integer = 0
            For Each R As DataRow In DtConditions.Select("IsSelected=True")

                R.Item("ExpNumber") = MaxValue
            Next
            For Each R As DataRow In DtConditions.Select("IsSelected=True")

                R.Item("IsSelected") = False

            Next
            DtConditions.AcceptChanges()
            GrdCondition.DataSource = DtConditions
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub ToolStripButton7_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton7.Click
        Try
            ' Exceptions thrown by handlers of this event are caught and ignored.
            RaiseEvent ShowResutZoom()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripButton8_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton8.Click

        If MsgBox("آیا مطمئن به حذف همه شرط ها هستید؟", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "") <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        ' AcceptChanges after Clear leaves the table with no pending changes before rebinding.
        DtConditions.Rows.Clear()
        DtConditions.AcceptChanges()
        GrdCondition.DataSource = DtConditions
    End Sub
    ''' <summary>
    ''' Opens the formula editor with every field, selected or not. It passes the current formulas,
    ''' keeping one per title, and on OK replaces ListOfModel's contents with the dialog's list.
    ''' Errors are ignored.
    ''' </summary>
    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        Try
            Dim DtSourceTable As DataTable = SourceDt.Clone
            ' The first load copies the unselected fields and the second adds the selected ones,
            ' giving one combined field table.
            DtSourceTable.Load(SourceDt.CreateDataReader(), LoadOption.OverwriteChanges)
            DtSourceTable.Load(LstDataSelect.CreateDataReader(), LoadOption.PreserveChanges)
            Dim Frm As New FrmFormula
            Frm.ListField = DtSourceTable
            Frm.ListFormolaModel = New List(Of FormolaModel)
            For Each Item In ListOfModel
                ' Only the first formula with a given title is passed to the dialog.
                If Frm.ListFormolaModel.Where(Function(x) x.Title = Item.Title).FirstOrDefault Is Nothing Then
                    Frm.ListFormolaModel.Add(Item)
                End If
            Next

            If Frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The dialog's list already holds the formulas kept from before, so it replaces them.
                ListOfModel.Clear()
                For Each IT In Frm.ListFormolaModel
                    ListOfModel.Add(IT)
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
