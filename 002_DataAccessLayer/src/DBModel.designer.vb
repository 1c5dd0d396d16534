Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions



<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_MemberCoreSpecializationSanadTotalType")>  _
Public Class MW_MemberCoreSpecializationSanadTotalType
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _MemberCoreSpecializationSanadTotals As EntitySet(Of MemberCoreSpecializationSanadTotal)
	
	Public Sub New()
		MyBase.New
		Me._MemberCoreSpecializationSanadTotals = New EntitySet(Of MemberCoreSpecializationSanadTotal)(AddressOf Me.attach_MemberCoreSpecializationSanadTotals, AddressOf Me.detach_MemberCoreSpecializationSanadTotals)
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCoreSpecializationSanadTotalType_MemberCoreSpecializationSanad"& _ 
		"Total", Storage:="_MemberCoreSpecializationSanadTotals", ThisKey:="ID", OtherKey:="MW_MemberCoreSpecializationSanadTotalType")>  _
	Public Property MemberCoreSpecializationSanadTotals() As EntitySet(Of MemberCoreSpecializationSanadTotal)
		Get
			Return Me._MemberCoreSpecializationSanadTotals
		End Get
		Set
			Me._MemberCoreSpecializationSanadTotals.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_MemberCoreSpecializationSanadTotals(ByVal entity As MemberCoreSpecializationSanadTotal)
		Me.SendPropertyChanging
		entity.MW_MemberCoreSpecializationSanadTotalType1 = Me
	End Sub
	
	Private Sub detach_MemberCoreSpecializationSanadTotals(ByVal entity As MemberCoreSpecializationSanadTotal)
		Me.SendPropertyChanging
		entity.MW_MemberCoreSpecializationSanadTotalType1 = Nothing
	End Sub
	
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.GasSetting")>  _
Public Class GasSetting
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _DurationInMinuteToConfirm As System.Nullable(Of Integer)
	
	Private _ExactTimeToShowKartabl As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As Integer
	
	Private _CreatedDate As String
	
	Private _GasRequestMoney As System.Nullable(Of Integer)
	
	Private _LeftDayToOff As System.Nullable(Of Short)
	
	Private _MaxDayOff As System.Nullable(Of Short)
	
	Private _FixSanadValue As System.Nullable(Of Integer)
	
	Private _LastModuleNo As System.Nullable(Of Decimal)
	
	Private _MaxReturnRequest As System.Nullable(Of Short)
	
	Private _RowCountFromqueue As System.Nullable(Of Short)
	
	Private _GasPercentMinus As System.Nullable(Of Short)
	
	Private _RefPercentRejectMinus As System.Nullable(Of Double)
	
	Private _RefPercentTimeoutMinus As System.Nullable(Of Double)
	
	Private _SmsBody As String
	
	Private _RefPercentNoShowMinus As System.Nullable(Of Double)
	
	Private _DurationInMinuteToResendSMS As System.Nullable(Of Integer)
	
	Private _SmsBodySecond As String
	
	Private _MaxModuleNo As System.Nullable(Of Decimal)
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DurationInMinuteToConfirm", DbType:="Int")>  _
	Public Property DurationInMinuteToConfirm() As System.Nullable(Of Integer)
		Get
			Return Me._DurationInMinuteToConfirm
		End Get
		Set
			If (Me._DurationInMinuteToConfirm.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._DurationInMinuteToConfirm = value
				Me.SendPropertyChanged("DurationInMinuteToConfirm")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExactTimeToShowKartabl", DbType:="NChar(5)")>  _
	Public Property ExactTimeToShowKartabl() As String
		Get
			Return Me._ExactTimeToShowKartabl
		End Get
		Set
			If (String.Equals(Me._ExactTimeToShowKartabl, value) = false) Then
				Me.SendPropertyChanging
				Me._ExactTimeToShowKartabl = value
				Me.SendPropertyChanged("ExactTimeToShowKartabl")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As System.Nullable(Of Integer)
		Get
			Return Me._Modifier
		End Get
		Set
			If (Me._Modifier.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Modifier = value
				Me.SendPropertyChanged("Modifier")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
	Public Property ModifiedDate() As String
		Get
			Return Me._ModifiedDate
		End Get
		Set
			If (String.Equals(Me._ModifiedDate, value) = false) Then
				Me.SendPropertyChanging
				Me._ModifiedDate = value
				Me.SendPropertyChanged("ModifiedDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int NOT NULL")>  _
	Public Property Creator() As Integer
		Get
			Return Me._Creator
		End Get
		Set
			If ((Me._Creator = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._Creator = value
				Me.SendPropertyChanged("Creator")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10) NOT NULL", CanBeNull:=false)>  _
	Public Property CreatedDate() As String
		Get
			Return Me._CreatedDate
		End Get
		Set
			If (String.Equals(Me._CreatedDate, value) = false) Then
				Me.SendPropertyChanging
				Me._CreatedDate = value
				Me.SendPropertyChanged("CreatedDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasRequestMoney", DbType:="Int")>  _
	Public Property GasRequestMoney() As System.Nullable(Of Integer)
		Get
			Return Me._GasRequestMoney
		End Get
		Set
			If (Me._GasRequestMoney.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._GasRequestMoney = value
				Me.SendPropertyChanged("GasRequestMoney")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LeftDayToOff", DbType:="SmallInt")>  _
	Public Property LeftDayToOff() As System.Nullable(Of Short)
		Get
			Return Me._LeftDayToOff
		End Get
		Set
			If (Me._LeftDayToOff.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._LeftDayToOff = value
				Me.SendPropertyChanged("LeftDayToOff")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MaxDayOff", DbType:="SmallInt")>  _
	Public Property MaxDayOff() As System.Nullable(Of Short)
		Get
			Return Me._MaxDayOff
		End Get
		Set
			If (Me._MaxDayOff.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MaxDayOff = value
				Me.SendPropertyChanged("MaxDayOff")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FixSanadValue", DbType:="Int")>  _
	Public Property FixSanadValue() As System.Nullable(Of Integer)
		Get
			Return Me._FixSanadValue
		End Get
		Set
			If (Me._FixSanadValue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._FixSanadValue = value
				Me.SendPropertyChanged("FixSanadValue")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LastModuleNo", DbType:="Decimal(18,0)")>  _
	Public Property LastModuleNo() As System.Nullable(Of Decimal)
		Get
			Return Me._LastModuleNo
		End Get
		Set
			If (Me._LastModuleNo.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._LastModuleNo = value
				Me.SendPropertyChanged("LastModuleNo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MaxReturnRequest", DbType:="SmallInt")>  _
	Public Property MaxReturnRequest() As System.Nullable(Of Short)
		Get
			Return Me._MaxReturnRequest
		End Get
		Set
			If (Me._MaxReturnRequest.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MaxReturnRequest = value
				Me.SendPropertyChanged("MaxReturnRequest")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RowCountFromqueue", DbType:="SmallInt")>  _
	Public Property RowCountFromqueue() As System.Nullable(Of Short)
		Get
			Return Me._RowCountFromqueue
		End Get
		Set
			If (Me._RowCountFromqueue.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._RowCountFromqueue = value
				Me.SendPropertyChanged("RowCountFromqueue")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasPercentMinus", DbType:="SmallInt")>  _
	Public Property GasPercentMinus() As System.Nullable(Of Short)
		Get
			Return Me._GasPercentMinus
		End Get
		Set
			If (Me._GasPercentMinus.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._GasPercentMinus = value
				Me.SendPropertyChanged("GasPercentMinus")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RefPercentRejectMinus", DbType:="Float")>  _
	Public Property RefPercentRejectMinus() As System.Nullable(Of Double)
		Get
			Return Me._RefPercentRejectMinus
		End Get
		Set
			If (Me._RefPercentRejectMinus.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._RefPercentRejectMinus = value
				Me.SendPropertyChanged("RefPercentRejectMinus")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RefPercentTimeoutMinus", DbType:="Float")>  _
	Public Property RefPercentTimeoutMinus() As System.Nullable(Of Double)
		Get
			Return Me._RefPercentTimeoutMinus
		End Get
		Set
			If (Me._RefPercentTimeoutMinus.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._RefPercentTimeoutMinus = value
				Me.SendPropertyChanged("RefPercentTimeoutMinus")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SmsBody", DbType:="NVarChar(MAX)")>  _
	Public Property SmsBody() As String
		Get
			Return Me._SmsBody
		End Get
		Set
			If (String.Equals(Me._SmsBody, value) = false) Then
				Me.SendPropertyChanging
				Me._SmsBody = value
				Me.SendPropertyChanged("SmsBody")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RefPercentNoShowMinus", DbType:="Float")>  _
	Public Property RefPercentNoShowMinus() As System.Nullable(Of Double)
		Get
			Return Me._RefPercentNoShowMinus
		End Get
		Set
			If (Me._RefPercentNoShowMinus.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._RefPercentNoShowMinus = value
				Me.SendPropertyChanged("RefPercentNoShowMinus")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DurationInMinuteToResendSMS", DbType:="Int")>  _
	Public Property DurationInMinuteToResendSMS() As System.Nullable(Of Integer)
		Get
			Return Me._DurationInMinuteToResendSMS
		End Get
		Set
			If (Me._DurationInMinuteToResendSMS.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._DurationInMinuteToResendSMS = value
				Me.SendPropertyChanged("DurationInMinuteToResendSMS")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SmsBodySecond", DbType:="NVarChar(MAX)")>  _
	Public Property SmsBodySecond() As String
		Get
			Return Me._SmsBodySecond
		End Get
		Set
			If (String.Equals(Me._SmsBodySecond, value) = false) Then
				Me.SendPropertyChanging
				Me._SmsBodySecond = value
				Me.SendPropertyChanged("SmsBodySecond")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MaxModuleNo", DbType:="Decimal(18,0)")>  _
	Public Property MaxModuleNo() As System.Nullable(Of Decimal)
		Get
			Return Me._MaxModuleNo
		End Get
		Set
			If (Me._MaxModuleNo.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MaxModuleNo = value
				Me.SendPropertyChanged("MaxModuleNo")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreActivityAgentTaskRule")>  _
Public Class MemberCoreActivityAgentTaskRule
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _MW_MemberTask As System.Nullable(Of Short)
	
	Private _MW_MemberCourse As System.Nullable(Of Short)
	
	Private _MW_MemberDegree As System.Nullable(Of Short)
	
	Private _MW_Validation As System.Nullable(Of Short)
	
	Private _LetterNo As String
	
	Private _LetterDate As String
	
	Public Sub New()
		MyBase.New
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Integer
		Get
			Return Me._ID
		End Get
		Set
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberTask", DbType:="SmallInt")>  _
	Public Property MW_MemberTask() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberTask
		End Get
		Set
			If (Me._MW_MemberTask.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_MemberTask = value
				Me.SendPropertyChanged("MW_MemberTask")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
	Public Property MW_MemberCourse() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberCourse
		End Get
		Set
			If (Me._MW_MemberCourse.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_MemberCourse = value
				Me.SendPropertyChanged("MW_MemberCourse")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberDegree", DbType:="SmallInt")>  _
	Public Property MW_MemberDegree() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberDegree
		End Get
		Set
			If (Me._MW_MemberDegree.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_MemberDegree = value
				Me.SendPropertyChanged("MW_MemberDegree")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_Validation", DbType:="SmallInt")>  _
	Public Property MW_Validation() As System.Nullable(Of Short)
		Get
			Return Me._MW_Validation
		End Get
		Set
			If (Me._MW_Validation.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_Validation = value
				Me.SendPropertyChanged("MW_Validation")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LetterNo", DbType:="NVarChar(2500)")>  _
	Public Property LetterNo() As String
		Get
			Return Me._LetterNo
		End Get
		Set
			If (String.Equals(Me._LetterNo, value) = false) Then
				Me.SendPropertyChanging
				Me._LetterNo = value
				Me.SendPropertyChanged("LetterNo")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LetterDate", DbType:="NVarChar(250)")>  _
	Public Property LetterDate() As String
		Get
			Return Me._LetterDate
		End Get
		Set
			If (String.Equals(Me._LetterDate, value) = false) Then
				Me.SendPropertyChanging
				Me._LetterDate = value
				Me.SendPropertyChanged("LetterDate")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
End Class
