' Maps rows of disjunction.DisjunctionSms to objects for LINQ to SQL. The columns hold a mobile
' number, a message body and creator and modifier audit fields, plus a required link to a
' DisjunctionCore parent. Setters raise PropertyChanging and PropertyChanged around each real
' change so a change tracker can record it. The non-nullable DisjunctionCore key and the
' DisjunctionCore1 association are kept in step through their setters, and clearing the
' association resets the key to zero rather than NULL.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="disjunction.DisjunctionSms")>  _
Public Class DisjunctionSm
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared args object with an empty name is reused for every PropertyChanging event, so the
	''' property being changed is not identified.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	''' <summary>
	''' This foreign key is a non-nullable Decimal, so a new object starts at 0 rather than Nothing.
	''' </summary>
	Private _DisjunctionCore As Decimal
	
	Private _MobileNo As String
	
	Private _SmsBody As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _DisjunctionCore1 As System.Data.Linq.EntityRef(Of DisjunctionCore)
	
	Public Sub New()
		MyBase.New
		' The parent reference starts empty, so it counts as neither loaded nor assigned until the
		' context loads it or a caller sets DisjunctionCore1.
		Me._DisjunctionCore1 = CType(Nothing,System.Data.Linq.EntityRef(Of DisjunctionCore))
	End Sub
	
	''' <summary>
	''' ID comes from the database identity column and is read back after insert.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DisjunctionCore", DbType:="Decimal(36,0) NOT NULL")>  _
	Public Property DisjunctionCore() As Decimal
		Get
			Return Me._DisjunctionCore
		End Get
		Set
			' Equal Decimal values raise no events.
			If ((Me._DisjunctionCore = value)  _
						= false) Then
				' After the parent entity is loaded or assigned, this key can only change by
				' setting DisjunctionCore1.
				If Me._DisjunctionCore1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._DisjunctionCore = value
				Me.SendPropertyChanged("DisjunctionCore")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MobileNo", DbType:="NVarChar(250)")>  _
	Public Property MobileNo() As String
		Get
			Return Me._MobileNo
		End Get
		Set
			If (String.Equals(Me._MobileNo, value) = false) Then
				Me.SendPropertyChanging
				Me._MobileNo = value
				Me.SendPropertyChanged("MobileNo")
			End If
		End Set
	End Property
	
	''' <summary>
	''' The message body allows up to 2500 characters, far more than the 250 allowed for MobileNo.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SmsBody", DbType:="NVarChar(2500)")>  _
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
	
	''' <summary>
	''' Modifier and Creator are plain nullable integers with no association, so nothing keeps them
	''' consistent with any other entity.
	''' </summary>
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
	
	''' <summary>
	''' NChar(10) is fixed-width, so the database pads shorter strings with spaces. A value read
	''' back may not equal the string that was assigned.
	''' </summary>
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
	Public Property Creator() As System.Nullable(Of Integer)
		Get
			Return Me._Creator
		End Get
		Set
			If (Me._Creator.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Creator = value
				Me.SendPropertyChanged("Creator")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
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
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="DisjunctionCore_DisjunctionSm", Storage:="_DisjunctionCore1", ThisKey:="DisjunctionCore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property DisjunctionCore1() As DisjunctionCore
		Get
			Return Me._DisjunctionCore1.Entity
		End Get
		Set
			Dim previousValue As DisjunctionCore = Me._DisjunctionCore1.Entity
			' The setter also runs when the reference was never loaded or assigned, so assigning
			' Nothing to a new object still marks it as assigned.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._DisjunctionCore1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					' Clearing the reference before removal means any nested call setting Nothing
					' here finds equal values and returns at once.
					Me._DisjunctionCore1.Entity = Nothing
					previousValue.DisjunctionSms.Remove(Me)
				End If
				Me._DisjunctionCore1.Entity = value
				If (Not (value) Is Nothing) Then
					value.DisjunctionSms.Add(Me)
					' The parent's ID is copied into the backing field, which skips the
					' DisjunctionCore guard that would otherwise throw now that a parent is
					' assigned.
					Me._DisjunctionCore = value.ID
				Else
					' CType(Nothing, Decimal) is 0D. For example, a row linked to parent ID 17
					' ends with DisjunctionCore = 0 after DisjunctionCore1 is set to Nothing.
					Me._DisjunctionCore = CType(Nothing,Decimal)
				End If
				Me.SendPropertyChanged("DisjunctionCore1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Nothing is raised when no handler is attached, and the shared empty-name args are reused.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		If (Not (Me.PropertyChangingEvent) Is Nothing) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	''' <summary>
	''' A new args object naming the property is allocated only when someone has subscribed.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If (Not (Me.PropertyChangedEvent) Is Nothing) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	End Class
