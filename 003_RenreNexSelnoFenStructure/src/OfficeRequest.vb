''' <summary>
''' Holds an office request in two shapes. OfficeRequestEntity keeps one row as plain typed values
''' (Decimal, Short, Integer, String) and carries a table name that defaults to dbo.OfficeRequest.
''' OfficeRequest, built on BaseDataInfo, describes the same fields as ClsColumn descriptors
''' configured in its constructor, plus BI_ProjectReqType, which has no typed counterpart in the
''' entity. The two classes share member names but nothing here copies values between them, so a
''' field added to one is not reflected in the other. In OfficeRequest the constructor configures
''' each column and then calls SetSetting, which overrides ID's settings.
''' </summary>
Public Class OfficeRequestEntity
    ''' <summary>
    ''' Starts as a schema-qualified name under dbo; the setter stores any text given, with no check
    ''' on the value.
    ''' </summary>
    Private M_TbName As String = "dbo.OfficeRequest"
    Public Property TbName() As String
        Get
            Return M_TbName
        End Get
        Set(ByVal value As String)
            M_TbName = value
        End Set
    End Property
    ''' <summary>
    ''' Leaves every field at its .NET default: Decimal, Short and Integer fields start at 0, and
    ''' String fields start as Nothing, not as an empty string.
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Decimal holds whole numbers far beyond Long's range without rounding; an unset ID reads as
    ''' 0, which is indistinguishable from an assigned 0.
    ''' </summary>
    Private M_ID As Decimal
    Public Property ID() As Decimal
        Get
            Return M_ID
        End Get
        Set(ByVal value As Decimal)
            M_ID = value
        End Set
    End Property

    ''' <summary>
    ''' Held as Decimal here, while NID below holds a value of the same kind of label as a String.
    ''' </summary>
    Private M_ProjectNID As Decimal
    Public Property ProjectNID() As Decimal
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal value As Decimal)
            M_ProjectNID = value
        End Set
    End Property

    ''' <summary>
    ''' Short holds -32768 to 32767; converting a larger Integer into it raises an OverflowException
    ''' under Visual Basic's default overflow checking.
    ''' </summary>
    Private M_District As Short
    Public Property District() As Short
        Get
            Return M_District
        End Get
        Set(ByVal value As Short)
            M_District = value
        End Set
    End Property

    Private M_NID As String
    Public Property NID() As String
        Get
            Return M_NID
        End Get
        Set(ByVal value As String)
            M_NID = value
        End Set
    End Property

    ''' <summary>
    ''' MW_OfficeRequestType and MW_OfficeRequestResponseType are Short, so the same range limit as
    ''' District applies to them.
    ''' </summary>
    Private M_MW_OfficeRequestType As Short
    Public Property MW_OfficeRequestType() As Short
        Get
            Return M_MW_OfficeRequestType
        End Get
        Set(ByVal value As Short)
            M_MW_OfficeRequestType = value
        End Set
    End Property

    ''' <summary>
    ''' Integer here, while PersonelAgentResponse below is Decimal, so the two agent fields take
    ''' different numeric types.
    ''' </summary>
    Private M_UserAgentRequest As Integer
    Public Property UserAgentRequest() As Integer
        Get
            Return M_UserAgentRequest
        End Get
        Set(ByVal value As Integer)
            M_UserAgentRequest = value
        End Set
    End Property

    ''' <summary>
    ''' Request and response times are kept as text, so no date parsing or validation happens here;
    ''' whatever string is assigned is stored as is, and an unset value is Nothing.
    ''' </summary>
    Private M_RequestDateTime As String
    Public Property RequestDateTime() As String
        Get
            Return M_RequestDateTime
        End Get
        Set(ByVal value As String)
            M_RequestDateTime = value
        End Set
    End Property

    Private M_ResponseDateTime As String
    Public Property ResponseDateTime() As String
        Get
            Return M_ResponseDateTime
        End Get
        Set(ByVal value As String)
            M_ResponseDateTime = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal default is 0, so an unanswered request and one answered with a 0 value look the same
    ''' here.
    ''' </summary>
    Private M_PersonelAgentResponse As Decimal
    Public Property PersonelAgentResponse() As Decimal
        Get
            Return M_PersonelAgentResponse
        End Get
        Set(ByVal value As Decimal)
            M_PersonelAgentResponse = value
        End Set
    End Property

    Private M_MW_OfficeRequestResponseType As Short
    Public Property MW_OfficeRequestResponseType() As Short
        Get
            Return M_MW_OfficeRequestResponseType
        End Get
        Set(ByVal value As Short)
            M_MW_OfficeRequestResponseType = value
        End Set
    End Property

    Private M_PersonelComment As String
    Public Property PersonelComment() As String
        Get
            Return M_PersonelComment
        End Get
        Set(ByVal value As String)
            M_PersonelComment = value
        End Set
    End Property

    Private M_UserComment As String
    Public Property UserComment() As String
        Get
            Return M_UserComment
        End Get
        Set(ByVal value As String)
            M_UserComment = value
        End Set
    End Property

    ''' <summary>
    ''' CreatedDate and ModifiedDate are strings and Modifier and Creator Integers, the same split
    ''' as in the descriptor class.
    ''' </summary>
    Private M_CreatedDate As String
    Public Property CreatedDate() As String
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As String)
            M_CreatedDate = value
        End Set
    End Property

    Private M_Modifier As Integer
    Public Property Modifier() As Integer
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As Integer)
            M_Modifier = value
        End Set
    End Property

    Private M_ModifiedDate As String
    Public Property ModifiedDate() As String
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As String)
            M_ModifiedDate = value
        End Set
    End Property

    Private M_Creator As Integer
    Public Property Creator() As Integer
        Get
            Return M_Creator
        End Get
        Set(ByVal value As Integer)
            M_Creator = value
        End Set
    End Property

    ''' <summary>
    ''' PrintDateAndTimeNID and PrintDateAndTimeLetter are both stored as text, unparsed.
    ''' </summary>
    Private M_PrintDateAndTimeNID As String
    Public Property PrintDateAndTimeNID() As String
        Get
            Return M_PrintDateAndTimeNID
        End Get
        Set(ByVal value As String)
            M_PrintDateAndTimeNID = value
        End Set
    End Property

    Private M_PrintDateAndTimeLetter As String
    Public Property PrintDateAndTimeLetter() As String
        Get
            Return M_PrintDateAndTimeLetter
        End Get
        Set(ByVal value As String)
            M_PrintDateAndTimeLetter = value
        End Set
    End Property

    ''' <summary>
    ''' ArchiveNumber is text here, so leading zeros or non-digit characters are kept exactly as
    ''' assigned.
    ''' </summary>
    Private M_ArchiveNumber As String
    Public Property ArchiveNumber() As String
        Get
            Return M_ArchiveNumber
        End Get
        Set(ByVal value As String)
            M_ArchiveNumber = value
        End Set
    End Property

    Private M_ArchiveComment As String
    Public Property ArchiveComment() As String
        Get
            Return M_ArchiveComment
        End Get
        Set(ByVal value As String)
            M_ArchiveComment = value
        End Set
    End Property

End Class


 ''' <summary>
 ''' Column-descriptor counterpart of OfficeRequestEntity. Each property returns the ClsColumn
 ''' object stored in its field, so changes made through a getter stick to this instance, while a
 ''' setter replaces the descriptor together with the settings New gave it.
 ''' </summary>
 Public Class OfficeRequest
    Inherits BaseDataInfo
#Region "Declare Column"
    ''' <summary>
    ''' Field initializers like this run before the constructor body, so every descriptor already
    ''' exists when New configures it.
    ''' </summary>
    Private M_ID As New ClsColumn
    Public Property ID() As ClsColumn
        Get
            Return M_ID
        End Get
        Set(ByVal value As ClsColumn)
            M_ID = value
        End Set
    End Property

    Private M_ProjectNID As New ClsColumn
    Public Property ProjectNID() As ClsColumn
        Get
            Return M_ProjectNID
        End Get
        Set(ByVal value As ClsColumn)
            M_ProjectNID = value
        End Set
    End Property

    Private M_District As New ClsColumn
    Public Property District() As ClsColumn
        Get
            Return M_District
        End Get
        Set(ByVal value As ClsColumn)
            M_District = value
        End Set
    End Property

    Private M_NID As New ClsColumn
    Public Property NID() As ClsColumn
        Get
            Return M_NID
        End Get
        Set(ByVal value As ClsColumn)
            M_NID = value
        End Set
    End Property

    Private M_MW_OfficeRequestType As New ClsColumn
    Public Property MW_OfficeRequestType() As ClsColumn
        Get
            Return M_MW_OfficeRequestType
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_OfficeRequestType = value
        End Set
    End Property

    Private M_UserAgentRequest As New ClsColumn
    Public Property UserAgentRequest() As ClsColumn
        Get
            Return M_UserAgentRequest
        End Get
        Set(ByVal value As ClsColumn)
            M_UserAgentRequest = value
        End Set
    End Property

    Private M_RequestDateTime As New ClsColumn
    Public Property RequestDateTime() As ClsColumn
        Get
            Return M_RequestDateTime
        End Get
        Set(ByVal value As ClsColumn)
            M_RequestDateTime = value
        End Set
    End Property

    Private M_ResponseDateTime As New ClsColumn
    Public Property ResponseDateTime() As ClsColumn
        Get
            Return M_ResponseDateTime
        End Get
        Set(ByVal value As ClsColumn)
            M_ResponseDateTime = value
        End Set
    End Property

    Private M_PersonelAgentResponse As New ClsColumn
    Public Property PersonelAgentResponse() As ClsColumn
        Get
            Return M_PersonelAgentResponse
        End Get
        Set(ByVal value As ClsColumn)
            M_PersonelAgentResponse = value
        End Set
    End Property

    Private M_MW_OfficeRequestResponseType As New ClsColumn
    Public Property MW_OfficeRequestResponseType() As ClsColumn
        Get
            Return M_MW_OfficeRequestResponseType
        End Get
        Set(ByVal value As ClsColumn)
            M_MW_OfficeRequestResponseType = value
        End Set
    End Property

    Private M_PersonelComment As New ClsColumn
    Public Property PersonelComment() As ClsColumn
        Get
            Return M_PersonelComment
        End Get
        Set(ByVal value As ClsColumn)
            M_PersonelComment = value
        End Set
    End Property

    Private M_UserComment As New ClsColumn
    Public Property UserComment() As ClsColumn
        Get
            Return M_UserComment
        End Get
        Set(ByVal value As ClsColumn)
            M_UserComment = value
        End Set
    End Property

    Private M_CreatedDate As New ClsColumn
    Public Property CreatedDate() As ClsColumn
        Get
            Return M_CreatedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_CreatedDate = value
        End Set
    End Property

    Private M_Modifier As New ClsColumn
    Public Property Modifier() As ClsColumn
        Get
            Return M_Modifier
        End Get
        Set(ByVal value As ClsColumn)
            M_Modifier = value
        End Set
    End Property

    Private M_ModifiedDate As New ClsColumn
    Public Property ModifiedDate() As ClsColumn
        Get
            Return M_ModifiedDate
        End Get
        Set(ByVal value As ClsColumn)
            M_ModifiedDate = value
        End Set
    End Property

    Private M_Creator As New ClsColumn
    Public Property Creator() As ClsColumn
        Get
            Return M_Creator
        End Get
        Set(ByVal value As ClsColumn)
            M_Creator = value
        End Set
    End Property

    Private M_PrintDateAndTimeNID As New ClsColumn
    Public Property PrintDateAndTimeNID() As ClsColumn
        Get
            Return M_PrintDateAndTimeNID
        End Get
        Set(ByVal value As ClsColumn)
            M_PrintDateAndTimeNID = value
        End Set
    End Property

    Private M_PrintDateAndTimeLetter As New ClsColumn
    Public Property PrintDateAndTimeLetter() As ClsColumn
        Get
            Return M_PrintDateAndTimeLetter
        End Get
        Set(ByVal value As ClsColumn)
            M_PrintDateAndTimeLetter = value
        End Set
    End Property

    Private M_ArchiveNumber As New ClsColumn
    Public Property ArchiveNumber() As ClsColumn
        Get
            Return M_ArchiveNumber
        End Get
        Set(ByVal value As ClsColumn)
            M_ArchiveNumber = value
        End Set
    End Property

    Private M_ArchiveComment As New ClsColumn
    Public Property ArchiveComment() As ClsColumn
        Get
            Return M_ArchiveComment
        End Get
        Set(ByVal value As ClsColumn)
            M_ArchiveComment = value
        End Set
    End Property

    ''' <summary>
    ''' Has no matching field in OfficeRequestEntity, so it exists only as a column description.
    ''' </summary>
    Private M_BI_ProjectReqType As New ClsColumn
    Public Property BI_ProjectReqType() As ClsColumn
        Get
            Return M_BI_ProjectReqType
        End Get
        Set(ByVal value As ClsColumn)
            M_BI_ProjectReqType = value
        End Set
    End Property

#End Region
    ''' <summary>
    ''' Configures each descriptor in declaration order; ColEngName always equals the property name.
    ''' Where a block omits ShowInGrid (CreatedDate, Modifier, ModifiedDate, Creator, and ID until
    ''' SetSetting runs), the column keeps the ClsColumn default.
    ''' </summary>
    Public Sub New()
#Region "Def Column"
        ' Set hidden here, but SetSetting at the end of New makes ID visible again.
        With ID
            .ColEngName = "ID"
            .ColFrsName = "ID"
            .Visible = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' Shares its ColFrsName with NID; this one is explicitly kept out of the grid while NID is
        ' shown, so of the two identically labelled columns only NID is set to appear there.
        With ProjectNID
            .ColEngName = "ProjectNID"
            .ColFrsName = "کدنوسازی"
            .Visible = True
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With District
            .ColEngName = "District"
            .ColFrsName = "منطقه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With NID
            .ColEngName = "NID"
            .ColFrsName = "کدنوسازی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' Shares its ColFrsName with BI_ProjectReqType; this one is hidden and out of the grid,
        ' whereas BI_ProjectReqType is visible and shown.
        With MW_OfficeRequestType
            .ColEngName = "MW_OfficeRequestType"
            .ColFrsName = "نوع درخواست"
            .Visible = False
            .ShowInGrid = False
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' Flagged as a foreign key, like MW_OfficeRequestType, PersonelAgentResponse,
        ' MW_OfficeRequestResponseType and BI_ProjectReqType; every other column here has
        ' IsForignKey = False.
        With UserAgentRequest
            .ColEngName = "UserAgentRequest"
            .ColFrsName = "درخواست دهنده"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' The request and response times are typed "string" here, in step with the String fields
        ' in OfficeRequestEntity.
        With RequestDateTime
            .ColEngName = "RequestDateTime"
            .ColFrsName = "زمان درخواست"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With ResponseDateTime
            .ColEngName = "ResponseDateTime"
            .ColFrsName = "زمان پاسخ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With PersonelAgentResponse
            .ColEngName = "PersonelAgentResponse"
            .ColFrsName = "اقدامگر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        With MW_OfficeRequestResponseType
            .ColEngName = "MW_OfficeRequestResponseType"
            .ColFrsName = "نوع پاسخ"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

        ' PersonelComment and UserComment are both visible, shown in the grid and typed as
        ' strings.
        With PersonelComment
            .ColEngName = "PersonelComment"
            .ColFrsName = "توضیح اقدامگر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With UserComment
            .ColEngName = "UserComment"
            .ColFrsName = "توضیح کاربر"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' CreatedDate, Modifier, ModifiedDate and Creator are visible, set no ShowInGrid and use
        ' the English name as ColFrsName.
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "CreatedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "Modifier"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "ModifiedDate"
            .Visible = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "Creator"
            .Visible = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        ' PrintDateAndTimeNID, PrintDateAndTimeLetter and ArchiveNumber are all visible, shown in
        ' the grid and typed "numeric".
        With PrintDateAndTimeNID
            .ColEngName = "PrintDateAndTimeNID"
            .ColFrsName = "تاریخ چاپ بنا"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With PrintDateAndTimeLetter
            .ColEngName = "PrintDateAndTimeLetter"
            .ColFrsName = "تاریخ چاپ نامه"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With ArchiveNumber
            .ColEngName = "ArchiveNumber"
            .ColFrsName = "شماره سمپا"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = False
        End With

        With ArchiveComment
            .ColEngName = "ArchiveComment"
            .ColFrsName = "توضیح بایگانی"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "string"
            .IsForignKey = False
        End With

        ' The only column beyond those of OfficeRequestEntity; visible, shown in the grid and a
        ' foreign key.
        With BI_ProjectReqType
            .ColEngName = "BI_ProjectReqType"
            .ColFrsName = "نوع درخواست"
            .Visible = True
            .ShowInGrid = True
            .DefineType = "numeric"
            .IsForignKey = True
        End With

#End Region
        ' Must stay after every With block because it overwrites the ID block's Visible; moved
        ' earlier, ID would end up hidden.
        Call SetSetting()
    End Sub
    ''' <summary>
    ''' After construction ID.Visible is True and ID.ShowInGrid is False, overriding the Visible =
    ''' False set in the ID block.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = False
        ID.Visible = True
    End Sub

End Class
