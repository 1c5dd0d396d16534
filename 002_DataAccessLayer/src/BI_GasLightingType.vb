' Maps one row of the dbo.BI_GasLightingType table to an object that LINQ to SQL can query, track
' and save. Each column setter compares the new value with the stored one. Only when they differ
' does it raise PropertyChanging before the store and PropertyChanged after it, which is how a
' DataContext learns which rows to update. Two EntitySet collections hold the child rows that
' refer to this row by ID. Callbacks wired in the constructor keep each child's back-reference in
' step as children are added or removed.
Option Explicit On
Option Strict On
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_GasLightingType")>  _
Partial Public Class BI_GasLightingType
	Inherits Object
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance serves every PropertyChanging raise, because the event is always sent
	''' with an empty property name and nothing differs from call to call.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Integer
	
	Private _Description As String
	
	Private _Modifier As System.Nullable(Of Integer)
	
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	Private _EntityCode As String
	
	Private _GasRequestCores As EntitySet(Of GasRequestCore)
	
	Private _GasLightingTypeCollections As EntitySet(Of GasLightingTypeCollection)
	
    ''' <summary>
    ''' The database assigns this identity value on insert, and AutoSync copies it back into the
    ''' object after SubmitChanges, so a new object holds the Integer default 0 until then.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Integer)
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As System.Nullable(Of Integer)
		Get
			Return Me._Modifier
		End Get
		Set
			' Nullable Equals treats two empty values as equal and an empty value as unequal to
			' any number, so setting Nothing over Nothing raises no events.
			If (Me._Modifier.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Modifier = value
				Me.SendPropertyChanged("Modifier")
			End If
		End Set
	End Property
	
	''' <summary>
	''' NChar(10) is a fixed-width column, so SQL Server pads shorter text with spaces, and a value
	''' read back may not compare equal to the unpadded string that was written.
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
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EntityCode", DbType:="NVarChar(250)")>  _
	Public Property EntityCode() As String
		Get
			Return Me._EntityCode
		End Get
		Set
			If (String.Equals(Me._EntityCode, value) = false) Then
				Me.SendPropertyChanging
				Me._EntityCode = value
				Me.SendPropertyChanged("EntityCode")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Holds the GasRequestCore rows whose BI_GasLightingType column equals this row's ID. The
	''' setter uses Assign, so the existing set is refilled and the attach and detach callbacks run
	''' for each item instead of the field being replaced.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasLightingType_GasRequestCore", Storage:="_GasRequestCores", ThisKey:="ID", OtherKey:="BI_GasLightingType")>  _
	Public Property GasRequestCores() As EntitySet(Of GasRequestCore)
		Get
			Return Me._GasRequestCores
		End Get
		Set
			Me._GasRequestCores.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasLightingType_GasLightingTypeCollection", Storage:="_GasLightingTypeCollections", ThisKey:="ID", OtherKey:="BI_GasLightingType")>  _
	Public Property GasLightingTypeCollections() As EntitySet(Of GasLightingTypeCollection)
		Get
			Return Me._GasLightingTypeCollections
		End Get
		Set
			Me._GasLightingTypeCollections.Assign(value)
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Public Sub New()
		MyBase.New
		' Passing the attach and detach methods here makes each Add or Remove on either collection
		' set or clear the child's BI_GasLightingType1 reference.
		Me._GasRequestCores = New EntitySet(Of GasRequestCore)(New Action(Of GasRequestCore)(AddressOf Me.attach_GasRequestCores), New Action(Of GasRequestCore)(AddressOf Me.detach_GasRequestCores))
		Me._GasLightingTypeCollections = New EntitySet(Of GasLightingTypeCollection)(New Action(Of GasLightingTypeCollection)(AddressOf Me.attach_GasLightingTypeCollections), New Action(Of GasLightingTypeCollection)(AddressOf Me.detach_GasLightingTypeCollections))
	End Sub
	
	Protected Overridable Sub SendPropertyChanging()
		' Raising only when a handler is attached avoids invoking an empty event;
		' PropertyChangingEvent is the backing field Visual Basic creates for the PropertyChanging
		' event.
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			' Unlike the changing event, each raise carries the property name, so listeners know
			' which member changed.
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	Private Sub attach_GasRequestCores(ByVal entity As GasRequestCore)
		' The parent signals a pending change first, then points the child at itself so both sides
		' of the relation agree.
		Me.SendPropertyChanging
		entity.BI_GasLightingType1 = Me
	End Sub
	
	Private Sub detach_GasRequestCores(ByVal entity As GasRequestCore)
		' Clearing the back-reference leaves the child with no parent object.
		Me.SendPropertyChanging
		entity.BI_GasLightingType1 = Nothing
	End Sub
	
	Private Sub attach_GasLightingTypeCollections(ByVal entity As GasLightingTypeCollection)
		Me.SendPropertyChanging
		entity.BI_GasLightingType1 = Me
	End Sub
	
	Private Sub detach_GasLightingTypeCollections(ByVal entity As GasLightingTypeCollection)
		Me.SendPropertyChanging
		entity.BI_GasLightingType1 = Nothing
	End Sub
End Class
