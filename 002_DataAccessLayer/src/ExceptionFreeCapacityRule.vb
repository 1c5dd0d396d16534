' Maps one row of the dbo.ExceptionFreeCapacityRule table to an object that LINQ to SQL can load,
' track and save. Each column property raises PropertyChanging before and PropertyChanged after it
' changes its backing field, so a change tracker can record the old value first. Three foreign-key
' columns each pair with an EntityRef that holds the related parent object. Setting the parent
' object rewrites the key column and updates the parent's ExceptionFreeCapacityRules collection.
' Setting the key column directly is refused once the parent object is loaded or assigned.
Option Strict On
Option Explicit On
Imports System
Imports System.Collections.Generic
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

''' <summary>
''' LINQ to SQL reads and writes each column through the field named in its Storage argument, so
''' loading a row fills the fields without running the setters or raising change events.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ExceptionFreeCapacityRule")>  _
Public Class ExceptionFreeCapacityRule
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance serves every PropertyChanging notification, so handlers receive an empty
    ''' property name and cannot tell which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Decimal
    
    Private _MemberCore As Decimal
    
    Private _ProjectNID As System.Nullable(Of Decimal)
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _MW_MemberCourse As System.Nullable(Of Short)
    
    ''' <summary>
    ''' Each EntityRef holds the parent object for one foreign-key column, and the scalar field of
    ''' the same base name holds that parent's key.
    ''' </summary>
    Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)
    
    Private _ProjectNID1 As EntityRef(Of ProjectNID)
    
    Private _MemberCore1 As EntityRef(Of MemberCore)
    
    ''' <summary>
    ''' Every EntityRef starts empty, so HasLoadedOrAssignedValue stays false until the parent is
    ''' loaded or a value, even Nothing, is assigned through the matching association property.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._MW_MemberCourse1 = New EntityRef(Of MW_MemberCourse)
        Me._ProjectNID1 = New EntityRef(Of ProjectNID)
        Me._MemberCore1 = New EntityRef(Of MemberCore)
    End Sub
    
    ''' <summary>
    ''' The database generates this key, and AutoSync.OnInsert copies the generated value back into
    ''' _ID after an insert; until then a new object keeps 0 unless it is set.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            ' Assigning the current value does nothing, so no change events fire.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0) NOT NULL")>  _
    Public Property MemberCore() As Decimal
        Get
            Return Me._MemberCore
        End Get
        Set
            If ((Me._MemberCore = value)  _
                        = false) Then
                ' Once the MemberCore1 object is loaded or assigned, the key may only change
                ' through MemberCore1, because changing the number here would leave the key and
                ' the object disagreeing; the setter throws
                ' ForeignKeyReferenceAlreadyHasValueException instead.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNID", DbType:="Decimal(36,0)")>  _
    Public Property ProjectNID() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNID
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal and Nothing as unequal to any
            ' number, so setting Nothing over Nothing raises no events.
            If (Me._ProjectNID.Equals(value) = false) Then
                If Me._ProjectNID1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._ProjectNID = value
                Me.SendPropertyChanged("ProjectNID")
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
    
    ''' <summary>
    ''' An NChar(10) column is fixed-length and SQL Server pads shorter values with spaces, so a
    ''' value read back can differ from the unpadded string that was assigned, and String.Equals
    ''' below then counts it as a change.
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
    Public Property MW_MemberCourse() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCourse
        End Get
        Set
            If (Me._MW_MemberCourse.Equals(value) = false) Then
                If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_MemberCourse = value
                Me.SendPropertyChanged("MW_MemberCourse")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This navigates to the parent MW_MemberCourse whose ID equals this row's MW_MemberCourse
    ''' column, and writing it keeps the EntityRef, the key column and both parents' collections in
    ''' step.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_ExceptionFreeCapacityRule", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberCourse1() As MW_MemberCourse
        Get
            Return Me._MW_MemberCourse1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
            ' The second test lets the first assignment through even when the value equals the
            ' current one: on a new object, assigning Nothing equals the empty reference, but it
            ' still has to mark the reference as assigned and clear the key column.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before Remove, so if Remove leads back into this
                    ' setter, the nested call sees Nothing both before and after and does nothing.
                    Me._MW_MemberCourse1.Entity = Nothing
                    previousValue.ExceptionFreeCapacityRules.Remove(Me)
                End If
                Me._MW_MemberCourse1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ExceptionFreeCapacityRules.Add(Me)
                    ' The key column is copied from the parent's ID, so reassigning the parent
                    ' moves the foreign key with it, and clearing the parent below sets the column
                    ' to Nothing.
                    Me._MW_MemberCourse = CType(value.ID,Short)
                Else
                    Me._MW_MemberCourse = CType(Nothing,System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberCourse1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNID_ExceptionFreeCapacityRule", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property ProjectNID1() As ProjectNID
        Get
            Return Me._ProjectNID1.Entity
        End Get
        Set
            Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._ProjectNID1.Entity = Nothing
                    previousValue.ExceptionFreeCapacityRules.Remove(Me)
                End If
                Me._ProjectNID1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ExceptionFreeCapacityRules.Add(Me)
                    ' This follows the MW_MemberCourse1 pattern, except that the parent's ID is
                    ' converted to a nullable Decimal to match the ProjectNID column.
                    Me._ProjectNID = CType(value.ID,Decimal)
                Else
                    Me._ProjectNID = CType(Nothing,System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("ProjectNID1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_ExceptionFreeCapacityRule", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.ExceptionFreeCapacityRules.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ExceptionFreeCapacityRules.Add(Me)
                    Me._MemberCore = value.ID
                Else
                    ' MemberCore is a non-nullable Decimal, so clearing MemberCore1 cannot store
                    ' Nothing; CType(Nothing, Decimal) yields 0, and a row detached from its
                    ' MemberCore is left with key 0.
                    Me._MemberCore = CType(Nothing,Decimal)
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' This runs before any field changes so listeners can capture old values, and it is skipped
    ''' when nothing is subscribed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' This runs after the field is written and carries the property name; association properties
    ''' pass their own name, not the name of the key column they also rewrite.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
