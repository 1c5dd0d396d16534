''' <summary>
''' Describes eleven columns of one record as ClsColumn objects, each reached through a property
''' that returns or replaces its backing field. Field initializers create every column object, and
''' the constructor then gives each one its English name, a caption string, a visibility flag, a
''' type tag, a foreign-key flag and usually a grid flag. SetSetting is called last, so anything it
''' assigns to ID wins over the ID With block. No date type tag is used: the three date-like columns
''' are tagged string.
''' </summary>
Public Class SendMemberCoreInformation
    Inherits BaseDataInfo
    
    
    ''' <summary>
    ''' Column objects are created at declaration so the With blocks in New have an object to
    ''' configure. VB runs these initializers after MyBase.New() returns, so while BaseDataInfo's
    ''' constructor runs, every one of these fields is still Nothing.
    ''' </summary>
    Private M_ID As ClsColumn = New ClsColumn
    
    Public Property ID() As ClsColumn
        Get
            Return Me.M_ID
        End Get
        Set(ByVal value As ClsColumn)
            ' The setter stores the caller's object as it is. A replacement column carries none of
            ' the names or flags assigned in New, so any settings it needs must come from the
            ' caller.
            Me.M_ID = value
        End Set
    End Property
    
    
    Private M_MemberCore As ClsColumn = New ClsColumn
    
    Public Property MemberCore() As ClsColumn
        Get
            Return Me.M_MemberCore
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_MemberCore = value
        End Set
    End Property
    
    
    Private M_MemberCoreInfo As ClsColumn = New ClsColumn
    
    Public Property MemberCoreInfo() As ClsColumn
        Get
            Return Me.M_MemberCoreInfo
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_MemberCoreInfo = value
        End Set
    End Property
    
    
    Private M_NationalCode As ClsColumn = New ClsColumn
    
    Public Property NationalCode() As ClsColumn
        Get
            Return Me.M_NationalCode
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_NationalCode = value
        End Set
    End Property
    
    
    Private M_MemberShipESNo As ClsColumn = New ClsColumn
    
    Public Property MemberShipESNo() As ClsColumn
        Get
            Return Me.M_MemberShipESNo
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_MemberShipESNo = value
        End Set
    End Property
    
    
    Private M_FullName As ClsColumn = New ClsColumn
    
    Public Property FullName() As ClsColumn
        Get
            Return Me.M_FullName
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_FullName = value
        End Set
    End Property
    
    
    Private M_CreatedDate As ClsColumn = New ClsColumn
    
    Public Property CreatedDate() As ClsColumn
        Get
            Return Me.M_CreatedDate
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_CreatedDate = value
        End Set
    End Property
    
    
    Private M_SchduleDateTime As ClsColumn = New ClsColumn
    
    Public Property SchduleDateTime() As ClsColumn
        Get
            Return Me.M_SchduleDateTime
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_SchduleDateTime = value
        End Set
    End Property
    
    
    Private M_Creator As ClsColumn = New ClsColumn
    
    Public Property Creator() As ClsColumn
        Get
            Return Me.M_Creator
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_Creator = value
        End Set
    End Property
    
    
    Private M_ModifiedDate As ClsColumn = New ClsColumn
    
    Public Property ModifiedDate() As ClsColumn
        Get
            Return Me.M_ModifiedDate
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_ModifiedDate = value
        End Set
    End Property
    
    
    Private M_Modifier As ClsColumn = New ClsColumn
    
    Public Property Modifier() As ClsColumn
        Get
            Return Me.M_Modifier
        End Get
        Set(ByVal value As ClsColumn)
            Me.M_Modifier = value
        End Set
    End Property
    
    
    Public Sub New()
        MyBase.New()
        
        With ID
            .ColEngName = "ID"
            .ColFrsName = "کدرهگیری"
            .Visible = true
            .ShowInGrid = true
            .DefineType = "numeric"
            .IsForignKey = false
        End With
        
        With MemberCore
            .ColEngName = "MemberCore"
            .ColFrsName = "عضوبعدبررسی"
            .Visible = true
            .DefineType = "numeric"
            ' MemberCore and MemberCoreInfo are the only columns here flagged as foreign keys.
            ' MemberCore is shown on screen and in the grid, while MemberCoreInfo is hidden from
            ' both.
            .IsForignKey = true
            .ShowInGrid = true
        End With
        
        With MemberCoreInfo
            .ColEngName = "MemberCoreInfo"
            ' MemberCoreInfo's caption repeats its English name, whereas the neighbouring columns
            ' have separate caption strings.
            .ColFrsName = "MemberCoreInfo"
            .Visible = false
            .ShowInGrid = false
            .DefineType = "numeric"
            .IsForignKey = true
        End With
        
        With NationalCode
            .ColEngName = "NationalCode"
            .ColFrsName = "کد ملی"
            .Visible = true
            .ShowInGrid = true
            .DefineType = "string"
            .IsForignKey = false
        End With
        
        With MemberShipESNo
            .ColEngName = "MemberShipESNo"
            .ColFrsName = "شماره عضویت"
            .Visible = true
            .ShowInGrid = true
            .DefineType = "string"
            .IsForignKey = false
        End With
        
        With FullName
            .ColEngName = "FullName"
            .ColFrsName = "نام شناسایی شده"
            ' FullName is the only string-tagged column that is both hidden and kept out of the
            ' grid. Every other string column is visible.
            .Visible = false
            .ShowInGrid = false
            .DefineType = "string"
            .IsForignKey = false
        End With
        
        With CreatedDate
            .ColEngName = "CreatedDate"
            .ColFrsName = "تاریخ ثبت"
            .Visible = true
            .ShowInGrid = true
            ' CreatedDate, SchduleDateTime and ModifiedDate all carry the string tag, so nothing
            ' in this class marks them as dates.
            .DefineType = "string"
            .IsForignKey = false
        End With
        
        With SchduleDateTime
            .ColEngName = "SchduleDateTime"
            .ColFrsName = "زمان مراجعه"
            .Visible = true
            .ShowInGrid = true
            .DefineType = "string"
            .IsForignKey = false
        End With
        
        With Creator
            .ColEngName = "Creator"
            .ColFrsName = "کاربرثبت"
            ' Creator, ModifiedDate and Modifier set Visible but never ShowInGrid, so their grid
            ' flag keeps whatever value a new ClsColumn starts with.
            .Visible = true
            .DefineType = "numeric"
            .IsForignKey = false
        End With
        
        With ModifiedDate
            .ColEngName = "ModifiedDate"
            .ColFrsName = "تاریخ ویرایش"
            .Visible = true
            .DefineType = "string"
            .IsForignKey = false
        End With
        
        With Modifier
            .ColEngName = "Modifier"
            .ColFrsName = "ویرایشگر"
            .Visible = true
            .DefineType = "numeric"
            .IsForignKey = false
        End With
        
        SetSetting
    End Sub
    
    ''' <summary>
    ''' This runs as the constructor's last step, so its ID assignments override the ID With block.
    ''' Here both values equal what that block already set, so ID ends with ShowInGrid True and
    ''' Visible True either way; changing them here changes the final result.
    ''' </summary>
    Private Sub SetSetting()
        ID.ShowInGrid = true
        ID.Visible = true
    End Sub
End Class
