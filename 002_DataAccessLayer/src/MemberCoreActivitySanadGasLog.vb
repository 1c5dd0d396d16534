' Maps one row of dbo.MemberCoreActivitySanadGasLog for LINQ to SQL: an identity key plus
' thirty-seven nullable columns. Amounts are stored as BigInt, measurements as Float, numbers as
' Decimal, codes as SmallInt or Int, and dates, times and free text as NVarChar strings. Every
' property shares one setter pattern: compare with the stored field, and only on a difference
' raise PropertyChanging, assign, then raise PropertyChanged with the property's name. A
' DataContext relies on that before-and-after pair to record edits for SubmitChanges.
' RealSanadValue stands apart because its value comes from the database and is refreshed from it.
Imports Persia

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreActivitySanadGasLog")>  _
Public Class MemberCoreActivitySanadGasLog
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' This object is shared by all instances and setters. Its empty property name means a changing
	''' listener cannot tell which column is about to change, only that the row is.
	''' </summary>
	Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
    ''' <summary>
    ''' LINQ to SQL writes this field directly through the Storage mapping when it syncs the
    ''' generated key. That write bypasses the setter and raises no events.
    ''' </summary>
    Private _ID As Decimal
	
	''' <summary>
	''' Dates and times in this row are plain NVarChar text, and nothing here parses, validates or
	''' orders them. Comparisons are ordinal string comparisons, so two spellings of the same moment
	''' count as different values.
	''' </summary>
	Private _SanadDate As String
	
	Private _SanadTime As String
	
	''' <summary>
	''' BigInt columns map to Nullable(Of Long). Nothing becomes SQL NULL, which stays distinct from
	''' 0.
	''' </summary>
	Private _TotalSanadValue As System.Nullable(Of Long)
	
	Private _RefPayActivity As String
	
	''' <summary>
	''' SmallInt columns map to Nullable(Of Short), so assigning an Integer outside -32768 to 32767
	''' fails with an overflow at the caller before the setter runs.
	''' </summary>
	Private _MW_MemberCoreActivitySanadType As System.Nullable(Of Short)
	
	Private _FishNO As String
	
	Private _FishPrintDate As String
	
	Private _DateConfirmFishOwner As String
	
	Private _UserConfirmFishOwner As String
	
	Private _ProjectNID As System.Nullable(Of Decimal)
	
	Private _CommentConfirm As String
	
	Private _PayNo As String
	
	Private _ExpireDatePay As String
	
	Private _ProjectNIDCopy As System.Nullable(Of Decimal)
	
	Private _EditDataAndTime As String
	
	Private _ParentID As System.Nullable(Of Decimal)
	
	Private _MW_TariffGroupProjectType As System.Nullable(Of Short)
	
	Private _TotalSanadMetraj As System.Nullable(Of Double)
	
	Private _TaxValue As System.Nullable(Of Long)
	
	Private _OwnerRegisterInfo As System.Nullable(Of Decimal)
	
	Private _OldSanadMetraj As System.Nullable(Of Double)
	
	Private _PaidSanadMetraj As System.Nullable(Of Double)
	
	Private _PayValue As System.Nullable(Of Long)
	
	Private _CoffDesign As System.Nullable(Of Double)
	
	Private _OwnerProject As System.Nullable(Of Decimal)
	
	Private _TotalSanadValueToPay As System.Nullable(Of Long)
	
	Private _GasRequestCoreLog As System.Nullable(Of Decimal)
	
	Private _Course As String
	
	Private _MW_RefrenceType As System.Nullable(Of Short)
	
	Private _CommenFish As String
	
	Private _MainMetrajInfo As System.Nullable(Of Double)
	
	Private _RealSanadValue As System.Nullable(Of Long)
	
	Private _MemberCorePayer As System.Nullable(Of Decimal)
	
	Private _MemberProfile As System.Nullable(Of Decimal)
	
	Private _BI_TariffGroupMember As System.Nullable(Of Integer)
	
	Private _CoffValue As System.Nullable(Of Decimal)
	
	Private _TotalESIValueExtra As System.Nullable(Of Long)
	
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' LINQ to SQL uses the parameterless constructor to build rows from query results. Every field
	''' starts as Nothing, except ID, which starts at 0.
	''' </summary>
	Public Sub New()
		MyBase.New
	End Sub
	
	''' <summary>
	''' This is the identity primary key. IsDbGenerated keeps it out of the INSERT, and AutoSync
	''' OnInsert copies the generated value back after SubmitChanges. Until then it holds whatever
	''' was last assigned, which is 0 for a fresh instance.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Decimal equality is numeric, so 5 and 5.0 compare equal. Assigning one over the
			' other raises nothing and keeps the existing scale.
			If ((Me._ID _
						= value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property

    ''' <summary>
    ''' At 50 characters, this column is shorter than the other date and time text columns.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SanadDate", DbType:="NVarChar(50)")> _
    Public Property SanadDate() As String
        Get
            Return Me._SanadDate
        End Get
        Set(ByVal value As String)
            ' The comparison is ordinal and case-sensitive. Nothing and an empty string differ, so
            ' clearing a date to empty still registers as an edit.
            If (String.Equals(Me._SanadDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._SanadDate = value
                Me.SendPropertyChanged("SanadDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SanadTime", DbType:="NVarChar(250)")>  _
    Public Property SanadTime As String
		Get
			Return Me._SanadTime
		End Get
		Set
			If (String.Equals(Me._SanadTime, value) = false) Then
				Me.SendPropertyChanging
				Me._SanadTime = value
				Me.SendPropertyChanged("SanadTime")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TotalSanadValue", DbType:="BigInt")>  _
	Public Property TotalSanadValue As System.Nullable(Of Long)
		Get
			Return Me._TotalSanadValue
		End Get
		Set
			' Nullable Equals is True when both sides are Nothing or both hold the same number.
			' Going from Nothing to 0, or from 0 to Nothing, therefore counts as a change, which
			' keeps NULL and zero distinguishable on update.
			If (Me._TotalSanadValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._TotalSanadValue = value
				Me.SendPropertyChanged("TotalSanadValue")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RefPayActivity", DbType:="NVarChar(500)")>  _
	Public Property RefPayActivity As String
		Get
			Return Me._RefPayActivity
		End Get
		Set
			If (String.Equals(Me._RefPayActivity, value) = false) Then
				Me.SendPropertyChanging
				Me._RefPayActivity = value
				Me.SendPropertyChanged("RefPayActivity")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCoreActivitySanadType", DbType:="SmallInt")>  _
	Public Property MW_MemberCoreActivitySanadType As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberCoreActivitySanadType
		End Get
		Set
			If (Me._MW_MemberCoreActivitySanadType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_MemberCoreActivitySanadType = value
				Me.SendPropertyChanged("MW_MemberCoreActivitySanadType")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FishNO", DbType:="NVarChar(250)")>  _
	Public Property FishNO As String
		Get
			Return Me._FishNO
		End Get
		Set
			If (String.Equals(Me._FishNO, value) = false) Then
				Me.SendPropertyChanging
				Me._FishNO = value
				Me.SendPropertyChanged("FishNO")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FishPrintDate", DbType:="NVarChar(250)")>  _
	Public Property FishPrintDate As String
		Get
			Return Me._FishPrintDate
		End Get
		Set
			If (String.Equals(Me._FishPrintDate, value) = false) Then
				Me.SendPropertyChanging
				Me._FishPrintDate = value
				Me.SendPropertyChanged("FishPrintDate")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DateConfirmFishOwner", DbType:="NVarChar(250)")>  _
	Public Property DateConfirmFishOwner As String
		Get
			Return Me._DateConfirmFishOwner
		End Get
		Set
			If (String.Equals(Me._DateConfirmFishOwner, value) = false) Then
				Me.SendPropertyChanging
				Me._DateConfirmFishOwner = value
				Me.SendPropertyChanged("DateConfirmFishOwner")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserConfirmFishOwner", DbType:="NVarChar(250)")>  _
	Public Property UserConfirmFishOwner As String
		Get
			Return Me._UserConfirmFishOwner
		End Get
		Set
			If (String.Equals(Me._UserConfirmFishOwner, value) = false) Then
				Me.SendPropertyChanging
				Me._UserConfirmFishOwner = value
				Me.SendPropertyChanged("UserConfirmFishOwner")
			End If
		End Set
	End Property

	''' <summary>
	''' Decimal(36,0) columns hold whole numbers, but the setter does not reject a fractional value;
	''' the conversion is left to the database on submit.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNID", DbType:="Decimal(36,0)")>  _
	Public Property ProjectNID As System.Nullable(Of Decimal)
		Get
			Return Me._ProjectNID
		End Get
		Set
			If (Me._ProjectNID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ProjectNID = value
				Me.SendPropertyChanged("ProjectNID")
			End If
		End Set
	End Property

	''' <summary>
	''' The setter does not check the 3500-character column limit, so an over-long value is only
	''' caught by the database when the row is submitted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CommentConfirm", DbType:="NVarChar(3500)")>  _
	Public Property CommentConfirm As String
		Get
			Return Me._CommentConfirm
		End Get
		Set
			If (String.Equals(Me._CommentConfirm, value) = false) Then
				Me.SendPropertyChanging
				Me._CommentConfirm = value
				Me.SendPropertyChanged("CommentConfirm")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PayNo", DbType:="NVarChar(250)")>  _
	Public Property PayNo As String
		Get
			Return Me._PayNo
		End Get
		Set
			If (String.Equals(Me._PayNo, value) = false) Then
				Me.SendPropertyChanging
				Me._PayNo = value
				Me.SendPropertyChanged("PayNo")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExpireDatePay", DbType:="NVarChar(250)")>  _
	Public Property ExpireDatePay As String
		Get
			Return Me._ExpireDatePay
		End Get
		Set
			If (String.Equals(Me._ExpireDatePay, value) = false) Then
				Me.SendPropertyChanging
				Me._ExpireDatePay = value
				Me.SendPropertyChanged("ExpireDatePay")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNIDCopy", DbType:="Decimal(36,0)")>  _
	Public Property ProjectNIDCopy As System.Nullable(Of Decimal)
		Get
			Return Me._ProjectNIDCopy
		End Get
		Set
			If (Me._ProjectNIDCopy.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ProjectNIDCopy = value
				Me.SendPropertyChanged("ProjectNIDCopy")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EditDataAndTime", DbType:="NVarChar(250)")>  _
	Public Property EditDataAndTime As String
		Get
			Return Me._EditDataAndTime
		End Get
		Set
			If (String.Equals(Me._EditDataAndTime, value) = false) Then
				Me.SendPropertyChanging
				Me._EditDataAndTime = value
				Me.SendPropertyChanged("EditDataAndTime")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParentID", DbType:="Decimal(36,0)")>  _
	Public Property ParentID As System.Nullable(Of Decimal)
		Get
			Return Me._ParentID
		End Get
		Set
			If (Me._ParentID.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._ParentID = value
				Me.SendPropertyChanged("ParentID")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_TariffGroupProjectType", DbType:="SmallInt")>  _
	Public Property MW_TariffGroupProjectType As System.Nullable(Of Short)
		Get
			Return Me._MW_TariffGroupProjectType
		End Get
		Set
			If (Me._MW_TariffGroupProjectType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_TariffGroupProjectType = value
				Me.SendPropertyChanged("MW_TariffGroupProjectType")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TotalSanadMetraj", DbType:="Float")>  _
	Public Property TotalSanadMetraj As System.Nullable(Of Double)
		Get
			Return Me._TotalSanadMetraj
		End Get
		Set
			' Double equality is exact (NaN equals NaN here). A recalculated value that differs
			' only in its last bit still counts as a change: 0.1 + 0.2 gives 0.30000000000000004,
			' which is not equal to 0.3.
			If (Me._TotalSanadMetraj.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._TotalSanadMetraj = value
				Me.SendPropertyChanged("TotalSanadMetraj")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TaxValue", DbType:="BigInt")>  _
	Public Property TaxValue As System.Nullable(Of Long)
		Get
			Return Me._TaxValue
		End Get
		Set
			If (Me._TaxValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._TaxValue = value
				Me.SendPropertyChanged("TaxValue")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OwnerRegisterInfo", DbType:="Decimal(36,0)")>  _
	Public Property OwnerRegisterInfo As System.Nullable(Of Decimal)
		Get
			Return Me._OwnerRegisterInfo
		End Get
		Set
			If (Me._OwnerRegisterInfo.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._OwnerRegisterInfo = value
				Me.SendPropertyChanged("OwnerRegisterInfo")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OldSanadMetraj", DbType:="Float")>  _
	Public Property OldSanadMetraj As System.Nullable(Of Double)
		Get
			Return Me._OldSanadMetraj
		End Get
		Set
			If (Me._OldSanadMetraj.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._OldSanadMetraj = value
				Me.SendPropertyChanged("OldSanadMetraj")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PaidSanadMetraj", DbType:="Float")>  _
	Public Property PaidSanadMetraj As System.Nullable(Of Double)
		Get
			Return Me._PaidSanadMetraj
		End Get
		Set
			If (Me._PaidSanadMetraj.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._PaidSanadMetraj = value
				Me.SendPropertyChanged("PaidSanadMetraj")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PayValue", DbType:="BigInt")>  _
	Public Property PayValue As System.Nullable(Of Long)
		Get
			Return Me._PayValue
		End Get
		Set
			If (Me._PayValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._PayValue = value
				Me.SendPropertyChanged("PayValue")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CoffDesign", DbType:="Float")>  _
	Public Property CoffDesign As System.Nullable(Of Double)
		Get
			Return Me._CoffDesign
		End Get
		Set
			If (Me._CoffDesign.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._CoffDesign = value
				Me.SendPropertyChanged("CoffDesign")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OwnerProject", DbType:="Decimal(36,0)")>  _
	Public Property OwnerProject As System.Nullable(Of Decimal)
		Get
			Return Me._OwnerProject
		End Get
		Set
			If (Me._OwnerProject.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._OwnerProject = value
				Me.SendPropertyChanged("OwnerProject")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TotalSanadValueToPay", DbType:="BigInt")>  _
	Public Property TotalSanadValueToPay As System.Nullable(Of Long)
		Get
			Return Me._TotalSanadValueToPay
		End Get
		Set
			If (Me._TotalSanadValueToPay.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._TotalSanadValueToPay = value
				Me.SendPropertyChanged("TotalSanadValueToPay")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasRequestCoreLog", DbType:="Decimal(36,0)")>  _
	Public Property GasRequestCoreLog As System.Nullable(Of Decimal)
		Get
			Return Me._GasRequestCoreLog
		End Get
		Set
			If (Me._GasRequestCoreLog.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._GasRequestCoreLog = value
				Me.SendPropertyChanged("GasRequestCoreLog")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Course", DbType:="NVarChar(250)")>  _
	Public Property Course As String
		Get
			Return Me._Course
		End Get
		Set
			If (String.Equals(Me._Course, value) = false) Then
				Me.SendPropertyChanging
				Me._Course = value
				Me.SendPropertyChanged("Course")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_RefrenceType", DbType:="SmallInt")>  _
	Public Property MW_RefrenceType As System.Nullable(Of Short)
		Get
			Return Me._MW_RefrenceType
		End Get
		Set
			If (Me._MW_RefrenceType.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_RefrenceType = value
				Me.SendPropertyChanged("MW_RefrenceType")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CommenFish", DbType:="NVarChar(3500)")>  _
	Public Property CommenFish As String
		Get
			Return Me._CommenFish
		End Get
		Set
			If (String.Equals(Me._CommenFish, value) = false) Then
				Me.SendPropertyChanging
				Me._CommenFish = value
				Me.SendPropertyChanged("CommenFish")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MainMetrajInfo", DbType:="Float")>  _
	Public Property MainMetrajInfo As System.Nullable(Of Double)
		Get
			Return Me._MainMetrajInfo
		End Get
		Set
			If (Me._MainMetrajInfo.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MainMetrajInfo = value
				Me.SendPropertyChanged("MainMetrajInfo")
			End If
		End Set
	End Property

	''' <summary>
	''' The database computes this column. IsDbGenerated leaves it out of the INSERT, AutoSync
	''' Always reloads it after every insert and update, and UpdateCheck Never excludes it from the
	''' optimistic concurrency check. A value assigned here on a new row is therefore replaced by
	''' the database's value once submitted.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RealSanadValue", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.Always, DbType:="BigInt", IsDbGenerated:=true, UpdateCheck:=Global.System.Data.Linq.Mapping.UpdateCheck.Never)>  _
	Public Property RealSanadValue As System.Nullable(Of Long)
		Get
			Return Me._RealSanadValue
		End Get
		Set
			If (Me._RealSanadValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._RealSanadValue = value
				Me.SendPropertyChanged("RealSanadValue")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCorePayer", DbType:="Decimal(36,0)")>  _
	Public Property MemberCorePayer As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCorePayer
		End Get
		Set
			If (Me._MemberCorePayer.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MemberCorePayer = value
				Me.SendPropertyChanged("MemberCorePayer")
			End If
		End Set
	End Property

	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberProfile", DbType:="Decimal(36,0)")>  _
	Public Property MemberProfile As System.Nullable(Of Decimal)
		Get
			Return Me._MemberProfile
		End Get
		Set
			If (Me._MemberProfile.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MemberProfile = value
				Me.SendPropertyChanged("MemberProfile")
			End If
		End Set
	End Property

	''' <summary>
	''' This Int column maps to Nullable(Of Integer), unlike the SmallInt codes above, which use
	''' Short.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_TariffGroupMember", DbType:="Int")>  _
	Public Property BI_TariffGroupMember As System.Nullable(Of Integer)
		Get
			Return Me._BI_TariffGroupMember
		End Get
		Set
			If (Me._BI_TariffGroupMember.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._BI_TariffGroupMember = value
				Me.SendPropertyChanged("BI_TariffGroupMember")
			End If
		End Set
	End Property

	''' <summary>
	''' The stored column keeps two decimal places, but nothing here rounds. Assigning 1.234 keeps
	''' 1.234 in memory while the database stores it at scale 2. Because this column is not
	''' auto-synced, the entity keeps the unrounded value until the row is reloaded.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CoffValue", DbType:="Decimal(10,2)")>  _
	Public Property CoffValue As System.Nullable(Of Decimal)
		Get
			Return Me._CoffValue
		End Get
		Set
			If (Me._CoffValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._CoffValue = value
				Me.SendPropertyChanged("CoffValue")
			End If
		End Set
	End Property

	''' <summary>
	''' This column follows the same Nothing-versus-zero rule as the other BigInt amounts.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TotalESIValueExtra", DbType:="BigInt")>  _
	Public Property TotalESIValueExtra As System.Nullable(Of Long)
		Get
			Return Me._TotalESIValueExtra
		End Get
		Set
			If (Me._TotalESIValueExtra.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._TotalESIValueExtra = value
				Me.SendPropertyChanged("TotalESIValueExtra")
			End If
		End Set
	End Property

	''' <summary>
	''' Raises with the shared empty-name args only when a handler is attached. The DataContext
	''' subscribes to this event to snapshot the row's original values before the first edit.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub

	''' <summary>
	''' A new PropertyChangedEventArgs is built per raise, but only when a handler exists, so rows
	''' loaded with no listeners allocate nothing here. The name passed must match the property name
	''' exactly for bound listeners to refresh the right value.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class
