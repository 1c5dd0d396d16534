Imports BinderControls
Imports DataAccessLayer

''' <summary>
''' A real form with a panel of text boxes, bound to entities of the data layer through the binder,
''' the way FrmBaseInformation uses it.
''' </summary>
Public Class BinderTests
    Implements IDisposable

    Private ReadOnly Frm As New Form
    Private ReadOnly PnlItems As New Panel With {.Name = "PnlItems"}
    Private ReadOnly DNS As New SelnoFenBinderControls

    Public Sub New()
        TestDatabase.Open()
        Frm.Controls.Add(PnlItems)
        Frm.Controls.Add(DNS)
        DNS.FormObject = Frm
    End Sub

    Private Function Box(ByVal name As String, Optional ByVal text As String = "") As TextBox
        Dim txt As New TextBox With {.Name = name, .Text = text}
        PnlItems.Controls.Add(txt)
        Return txt
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Frm.Dispose()
    End Sub

    <Fact>
    Public Sub ShowInControlsFillsTheBoxesNamedAfterThePropertiesAndResetControlsClearsThem()
        Dim txtDescription = Box("txtDescription"), txtEntityCode = Box("txtEntityCode")
        DNS.ShowInControls(New BI_City With {.Description = "تهران", .EntityCode = "21"})
        Assert.Equal("تهران", txtDescription.Text)
        Assert.Equal("21", txtEntityCode.Text)
        DNS.ResetControls(New BI_City)
        Assert.Equal("", txtDescription.Text)
        Assert.Equal("", txtEntityCode.Text)
    End Sub

    <Fact>
    Public Sub ACombosObjectNameTakesAndGivesBackThatProperty()
        Dim cmb As New UISelnoFenLoader.SelnoFenCombo With {.Name = "CmbProvince", .ObjectName = "BI_Province", .ValueMember = "ID", .DisplayMemeber = "Description"}
        PnlItems.Controls.Add(cmb)
        cmb.SetDataSource({New BI_Province With {.ID = 4, .Description = "فارس"}, New BI_Province With {.ID = 7, .Description = "گیلان"}}.ToList())
        ' A decimal key (the office of the city) goes back as the combo's value too.
        Dim cmbOffice As New UISelnoFenLoader.SelnoFenCombo With {.Name = "CmbOffice", .ObjectName = "OfficeBase", .ValueMember = "ID", .DisplayMemeber = "Description"}
        PnlItems.Controls.Add(cmbOffice)
        cmbOffice.SetDataSource({New OfficeBase With {.ID = 3D, .Description = "مرکزی"}, New OfficeBase With {.ID = 9D, .Description = "شمال"}}.ToList())
        DNS.ShowInControls(New BI_City With {.BI_Province = 7, .OfficeBase = 9D})
        Assert.Equal(7, cmb.SelectedValue)
        Assert.Equal(9D, cmbOffice.SelectedValue)
        Dim city As Object = New BI_City
        Call New BinderObject().Modify(Frm.Controls, city)
        Assert.Equal(7, city.BI_Province)
        Assert.Equal(9D, city.OfficeBase)
        ' Named like a text box, the combo is offered to the new city of a region too.
        cmbOffice.Name = "txtOfficeBase"
        Dim region As Object = New BI_Region
        Call New BinderObject().Modify(Frm.Controls, region)
        Assert.Equal(9D, region.BI_City1.OfficeBase)
    End Sub

    <Fact>
    Public Sub ModifyReadsTheBoxesBackByTypeAndFillsAnUnlinkedSubEntity()
        Box("txtDescription", "کرج")
        Box("txtOfficeBase", "12.5")
        Box("txtBI_Country", "3")
        Dim city As Object = New BI_City
        Call New BinderObject().Modify(Frm.Controls, city)
        Assert.Equal("کرج", city.Description)
        Assert.Equal(12.5D, city.OfficeBase)
        ' txtBI_Country is no column of the city: the second pass puts it in a new province,
        ' dated today, and drops the office base that got no value.
        Assert.Equal(3, city.BI_Province1.BI_Country)
        Assert.Equal(Common.Today, city.BI_Province1.CreatedDate)
        Assert.Null(city.OfficeBase1)
        ' A combo for a column of the office base only: the new province has no such property and
        ' is passed over, and the office base takes the combo's value.
        Dim cmb As New UISelnoFenLoader.SelnoFenCombo With {.Name = "txtMW_Validation", .ObjectName = "MW_Validation", .ValueMember = "ID", .DisplayMemeber = "Description"}
        PnlItems.Controls.Add(cmb)
        cmb.SetDataSource({New MW_Validation With {.ID = 2, .Description = "تایید"}}.ToList())
        cmb.SelectedValue = 2S
        ' A combo for a SmallInt column of the office base gives its selected value, not its text.
        Dim cmbType As New UISelnoFenLoader.SelnoFenCombo With {.Name = "txtBI_OfficeBaseType", .ObjectName = "BI_OfficeBaseType", .ValueMember = "ID", .DisplayMemeber = "Description"}
        PnlItems.Controls.Add(cmbType)
        cmbType.SetDataSource({New BI_OfficeBaseType With {.ID = 4S, .Description = "استانی"}}.ToList())
        cmbType.SelectedValue = 4S
        PnlItems.Controls("txtOfficeBase").Text = ""
        city = New BI_City
        Call New BinderObject().Modify(Frm.Controls, city)
        Assert.Equal(3, city.BI_Province1.BI_Country)
        Assert.Equal(2, city.OfficeBase1.MW_Validation)
        Assert.Equal(4S, city.OfficeBase1.BI_OfficeBaseType)
        ' An empty box for a number of the new province stores zero, as the first pass does.
        PnlItems.Controls("txtBI_Country").Text = ""
        city = New BI_City
        Call New BinderObject().Modify(Frm.Controls, city)
        Assert.Equal(0, city.BI_Province1.BI_Country)
    End Sub

    <Fact>
    Public Sub ModifyObjectKeepsAProvinceKeyThatTheFirstPassSet()
        Box("txtBI_Province", "5")
        Box("txtOfficeBase", "2")
        Box("txtBI_Country", "3")
        Dim city As Object = New BI_City
        DNS.ModifyObject(city)
        Assert.Equal(5, city.BI_Province)
        Assert.Null(city.BI_Province1)
    End Sub

    <Fact>
    Public Sub RefreshListBindsTheLayersBaseInfoAndGetListItsRecord()
        Dim row = TestDatabase.AddTaskUnit()
        Try
            Dim source As New BindingSource With {.DataMember = "BI_TaskUnitBindingSource"}
            DNS.AssemblyPath = TestDatabase.Folder
            DNS.RefreshList(source)
            Assert.Contains(row.Description, source.List.Cast(Of BI_TaskUnit).Select(Function(t) t.Description))
            Assert.IsType(Of DataModelDataContext)(DNS.CurrentDataContext)
            Dim one As New BindingSource With {.DataMember = "BI_TaskUnitBindingSource"}
            Call New BinderObject(TestDatabase.Folder).GetList(one, row.ID)
            Assert.Equal(row.Description, CType(one.Current, BI_TaskUnit).Description)
        Finally
            TestDatabase.Remove(row)
        End Try
    End Sub

    <Fact>
    Public Sub FocuseSettingHighlightsTheFocusedBox()
        Dim txtName = Box("txtName"), txtCode = Box("txtCode")
        Dim txtFixed = Box("txtFixed")
        txtFixed.BackColor = Drawing.Color.FromArgb(192, 192, 255)
        Call New BinderSetting().FocuseSetting(Frm)
        Frm.Show()
        txtName.Focus()
        Application.DoEvents()
        Assert.Equal(Drawing.Color.Yellow, txtName.BackColor)
        txtFixed.Focus()
        Application.DoEvents()
        Assert.Equal(Drawing.Color.FromArgb(-1), txtName.BackColor)
        Assert.Equal(Drawing.Color.FromArgb(192, 192, 255), txtFixed.BackColor)
    End Sub

    <Fact>
    Public Sub ChangeReadOnlyComponnetsLocksTheBoxesAndDisablesTheRest()
        Dim txtName = Box("txtName")
        Dim chk As New CheckBox With {.Name = "chkActive"}
        PnlItems.Controls.Add(chk)
        DNS.ChangeReadOnlyComponnets(PnlItems, False)
        Assert.True(txtName.ReadOnly)
        Assert.False(chk.Enabled)
        DNS.ChangeReadOnlyComponnets(PnlItems, True)
        Assert.False(txtName.ReadOnly)
        Assert.True(chk.Enabled)
    End Sub
End Class
