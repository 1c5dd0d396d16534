' Gives a DevExpress grid a shared right-click menu and builds its columns from a field-to-caption
' dictionary. Assigning GridControl must come first, because every handler and CreateGridColumn
' read the stored grid and cast its MainView to GridView. The setter attaches the context menu and
' fixes the group-panel text and menu options. The menu handlers toggle view options, print,
' export to Excel and add a count footer. CreateGridColumn rebuilds the column set and can attach
' ID-to-description lookup editors for base-info fields.
Imports BussinessLayer
Imports System.Drawing
Imports CysaDex
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
''' <summary>
''' Context-menu helper that acts on whichever grid was last assigned through GridControl.
''' </summary>
Public Class SelnoFenGridMenue
    Private _Grd As GridControl
    Public Property GridControl() As GridControl
        Get
            Return _Grd
        End Get
        Set(ByVal value As GridControl)
            ' Nothing is stored before the check, so clearing the property detaches the helper
            ' from later menu actions, but the old grid keeps its menu.
            _Grd = value
            If (_Grd Is Nothing) Then
                Exit Property
            End If
            _Grd.ContextMenuStrip = Me.ContextMenuStrip1
            ' View settings are applied only when the grid already has a main view; a grid
            ' assigned before its view exists keeps default group-panel behaviour.
            If Not IsNothing(_Grd.MainView) Then
                CType(_Grd.MainView, GridView).GroupPanelText = "جهت گروه بندی ستون مورد نظر را به این ناحیه بکشید"
                CType(_Grd.MainView, GridView).OptionsMenu.EnableGroupPanelMenu = False
                CType(_Grd.MainView, GridView).OptionsMenu.EnableColumnMenu = False
            End If
        End Set
    End Property

    Private Sub ToolStripMenuItemPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemPrint.Click
        Try
            ' AutoWidth fits the printed columns to the page width; any print failure is silently
            ' ignored.
            CType(_Grd.MainView, GridView).OptionsPrint.AutoWidth = True
            _Grd.ShowPrintPreview()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ToolStripMenuItemExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemExcel.Click
        Dim exportPath As String
        Try
            If My.Computer.FileSystem.DirectoryExists(BussinessLayer.GeneralObject.Path & "\Excel") = False Then
                My.Computer.FileSystem.CreateDirectory(BussinessLayer.GeneralObject.Path & "\Excel")
            End If
            ' Colons are replaced because they are not allowed in Windows file names, e.g. form
            ' text "Report: A" gives "Report_ A_" plus the GetfileName value plus ".Xls" under the
            ' Excel folder.
            exportPath = BussinessLayer.GeneralObject.Path & "\Excel\" & _Grd.FindForm.Text.Replace(":", "_") & "_" & BussinessLayer.GeneralObject.GetfileName & ".Xls"

            MsgBox(exportPath, MsgBoxStyle.Information)
            _Grd.ExportToXls(exportPath)
            MsgBox("کاربر گرامی فایل در مسیر زیر موجود است" & vbNewLine & exportPath, MsgBoxStyle.Information, "")
            ' Opens the exported file with whatever program the system associates with the
            ' extension; any failure along the way is shown with this control's name as the
            ' caption.
            System.Diagnostics.Process.Start(exportPath)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Me.Name)
        End Try
    End Sub
    Private Sub ToolStripMenuItem1GroupPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1GroupPanel.Click
        ' The menu item's Checked state drives the option, so the item is expected to toggle
        ' itself on click.
        CType(_Grd.MainView, GridView).OptionsView.ShowGroupPanel = ToolStripMenuItem1GroupPanel.Checked
    End Sub

    Private Sub ToolStripMenuItemfilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemfilter.Click
        CType(_Grd.MainView, GridView).OptionsView.ShowAutoFilterRow = ToolStripMenuItemfilter.Checked
    End Sub


    Private Sub ToolStripMenuItem4fit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4fit.Click
        CType(_Grd.MainView, GridView).BestFitColumns()
    End Sub
    Private Sub ToolStripMenuItem3columnchoser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3columnchoser.Click
        CType(_Grd.MainView, GridView).ShowCustomization()
    End Sub
    Private Sub ToolStripMenuItem1ClaerFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1ClaerFilter.Click
        CType(_Grd.MainView, GridView).ClearColumnsFilter()
    End Sub

    ''' <summary>
    ''' Despite the name, this installs a Count summary, not a sum, on one column and turns the
    ''' footer on.
    ''' </summary>
    Private Sub ToolStripMenuItemSUM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemSUM.Click
        Dim col As GridColumn
        Dim focusedValue As Object
        Try
            ' When cells of the focused row are selected, the first selected cell's column is
            ' used.
            If CType(_Grd.MainView, GridView).GetSelectedCells(CType(_Grd.MainView, GridView).FocusedRowHandle).Length > 0 Then
                col = CType(_Grd.MainView, GridView).GetSelectedCells(CType(_Grd.MainView, GridView).FocusedRowHandle)(0)
            Else
                focusedValue = CType(_Grd.MainView, GridView).GetFocusedValue()
                ' Otherwise the column is guessed by value: the first column, in column order,
                ' whose cell in the focused row equals the focused value, so an earlier column
                ' holding the same value wins.
                For Each candidate As GridColumn In CType(_Grd.MainView, GridView).Columns
                    If CType(_Grd.MainView, GridView).GetRowCellValue(CType(_Grd.MainView, GridView).FocusedRowHandle, candidate) = focusedValue Then
                        col = candidate
                        Exit For
                    End If
                Next
            End If

            ' If no column matched, col stays Nothing and the footer is left unchanged; errors are
            ' swallowed.
            If Not col Is Nothing Then
                col.SummaryItem.DisplayFormat = "تعداد={0:n0}"
                col.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
                CType(_Grd.MainView, GridView).OptionsView.ShowFooter = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Keys may be qualified as "Table.Field"; only the part after the last dot becomes the
    ''' FieldName, e.g. "Person.Name" gives "Name". Existing columns are removed first, so each call
    ''' replaces the whole column set.
    ''' </summary>
    Public Sub CreateGridColumn(ByVal PlistSelect As Dictionary(Of String, String), Optional ByVal CreateBaseInfoColumnLookUp As Boolean = True)
        Dim newColumn As DevExpress.XtraGrid.Columns.GridColumn
        Dim i As Integer
        Dim Displaymember As String
        Dim TableDetail As DataTable
        Dim obj As CysaDex.GenralObjects
        Try
            Try
                obj = New CysaDex.GenralObjects
                CType(_Grd.MainView, GridView).Columns.Clear()
                i = 0
                For Each rec As KeyValuePair(Of String, String) In PlistSelect
                    ' Entries whose caption is "xxx" or whose key is "ID" are skipped and do not
                    ' advance i.
                    If (rec.Value <> "xxx" And rec.Key <> "ID") Then
                        newColumn = New DevExpress.XtraGrid.Columns.GridColumn()
                        newColumn.Caption = rec.Value
                        newColumn.FieldName = rec.Key.Split(Chr(46))(rec.Key.Split(Chr(46)).Count - 1)
                        newColumn.Visible = False
                        ' i counts only added columns, so VisibleIndex follows dictionary order
                        ' without gaps.
                        newColumn.VisibleIndex = i

                        ' Columns are read-only; the lookup editor below is used only to show a
                        ' description for an ID.
                        newColumn.OptionsColumn.AllowEdit = False

                        newColumn.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                        newColumn.AppearanceCell.Options.UseFont = True
                        newColumn.AppearanceCell.Options.UseTextOptions = True
                        newColumn.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                        newColumn.AppearanceHeader.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                        newColumn.AppearanceHeader.Options.UseFont = True
                        newColumn.AppearanceHeader.Options.UseTextOptions = True
                        newColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

                        ' Only the first added column carries the default row-count footer
                        ' summary.
                        If i = 0 Then
                            newColumn.SummaryItem.DisplayFormat = "تعداد={0:N0}"
                            newColumn.SummaryItem.FieldName = newColumn.FieldName
                            newColumn.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
                        End If

                        If CreateBaseInfoColumnLookUp Then
                            ' The full qualified key is tested here, while FindCIData receives
                            ' only the short field name.
                            If obj.IsBaseInfoTable(rec.Key) Then
                                Try
                                    TableDetail = New DataTable
                                    ' FindCIData fills TableDetail with the lookup rows and
                                    ' returns the name of the column to display.
                                    Displaymember = obj.FindCIData(newColumn.FieldName, TableDetail)
                                    Dim ReposLook As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
                                    ReposLook.DataSource = TableDetail
                                    ReposLook.AutoHeight = False
                                    ReposLook.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
                                    ReposLook.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
                                    ' The popup shows the ID and the description column;
                                    ' ValueMember "ID" maps the cell's stored ID to the text in
                                    ' Displaymember.
                                    ReposLook.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "ID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(Displaymember, "شرح")})
                                    ReposLook.DisplayMember = Displaymember
                                    ReposLook.Name = "LK" & rec.Key.Split(".")(rec.Key.Split(".").Count - 1)
                                    ReposLook.NullText = ""
                                    ReposLook.ValueMember = "ID"
                                    newColumn.ColumnEdit = ReposLook
                                Catch ex As Exception
                                End Try

                            End If
                        End If

                        CType(_Grd.MainView, GridView).Columns.Add(newColumn)
                        i += 1
                    End If

                Next

            Catch ex As Exception
                ' The rethrown error is caught by the outer handler and discarded, so an exception
                ' ends the loop quietly and only the columns already added stay in the grid.
                Throw ex
            End Try
        Catch ex As Exception
        End Try
    End Sub

End Class
