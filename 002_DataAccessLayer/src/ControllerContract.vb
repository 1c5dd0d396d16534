' Maps one row of the dbo.ControllerContract table to an object that LINQ to SQL can load, track
' and save. Every column property setter compares the new value with the stored one and, only on a
' real change, raises PropertyChanging, stores the value and raises PropertyChanged with the
' property name. The change tracker can therefore snapshot the row before it is modified. The two
' foreign key columns each pair a raw key field with an EntityRef association. Assigning the
' association keeps the key and the parent's ControllerContracts collection in step, while
' changing the raw key after the reference is loaded or assigned throws.
Imports System
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.ComponentModel

<Table(Name:="dbo.ControllerContract")>  _
Public Class ControllerContract
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A single shared instance with an empty property name is reused for every PropertyChanging
    ''' raise, so no allocation happens per change. Listeners learn only that this object is about
    ''' to change, not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Identity primary key, held as Decimal to match the Decimal(36,0) column.
    ''' </summary>
    Private _ID As Decimal
    
    ''' <summary>
    ''' FromDate and EndDate are kept as plain strings in NVarChar(250) columns, and nothing here
    ''' parses or checks them as dates.
    ''' </summary>
    Private _FromDate As String
    
    Private _EndDate As String
    
    Private _Description As String
    
    Private _Capacity As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Raw foreign key value that must agree with _MemberCoreSpecialization1. The two setters below
    ''' are what keep them consistent.
    ''' </summary>
    Private _MemberCoreSpecialization As System.Nullable(Of Decimal)
    
    Private _Modifier As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' NChar(10) is a fixed-length column, so shorter values read back from SQL Server may carry
    ''' trailing spaces.
    ''' </summary>
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _CourseTask As String
    
    Private _MW_Validation As System.Nullable(Of Short)
    
    ''' <summary>
    ''' Holds the related entity, either lazily loaded or explicitly assigned.
    ''' HasLoadedOrAssignedValue tells the setters whether that reference is live.
    ''' </summary>
    Private _MemberCoreSpecialization1 As EntityRef(Of MemberCoreSpecialization)
    
    Private _MW_Validation1 As EntityRef(Of MW_Validation)
    
    ''' <summary>
    ''' Both EntityRefs are created up front so the association properties can read Entity and
    ''' HasLoadedOrAssignedValue without null checks.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._MemberCoreSpecialization1 = New EntityRef(Of MemberCoreSpecialization)()
        Me._MW_Validation1 = New EntityRef(Of MW_Validation)()
    End Sub
    
    ''' <summary>
    ''' The key is generated by the database, and AutoSync.OnInsert copies it back into _ID after an
    ''' insert is submitted.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            ' Assigning an equal value raises no events, so the row is not marked as changed.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Column(Storage:="_FromDate", DbType:="NVarChar(250)")>  _
    Public Property FromDate() As String
        Get
            Return Me._FromDate
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side. Note that Nothing versus an
            ' empty string still counts as a change.
            If (String.Equals(Me._FromDate, value) = false) Then
                Me.SendPropertyChanging
                Me._FromDate = value
                Me.SendPropertyChanged("FromDate")
            End If
        End Set
    End Property
    
    <Column(Storage:="_EndDate", DbType:="NVarChar(250)")>  _
    Public Property EndDate() As String
        Get
            Return Me._EndDate
        End Get
        Set
            If (String.Equals(Me._EndDate, value) = false) Then
                Me.SendPropertyChanging
                Me._EndDate = value
                Me.SendPropertyChanged("EndDate")
            End If
        End Set
    End Property
    
    <Column(Storage:="_Description", DbType:="NVarChar(250)")>  _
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
    
    <Column(Storage:="_Capacity", DbType:="Int")>  _
    Public Property Capacity() As System.Nullable(Of Integer)
        Get
            Return Me._Capacity
        End Get
        Set
            ' Nullable Equals treats Nothing as equal to Nothing. Clearing an already-null
            ' Capacity does nothing, but going from 5 to Nothing fires both events.
            If (Me._Capacity.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Capacity = value
                Me.SendPropertyChanged("Capacity")
            End If
        End Set
    End Property
    
    <Column(Storage:="_MemberCoreSpecialization", DbType:="Decimal(36,0)")>  _
    Public Property MemberCoreSpecialization() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreSpecialization
        End Get
        Set
            If (Me._MemberCoreSpecialization.Equals(value) = false) Then
                ' Once the related entity has been loaded or assigned, editing the raw key would
                ' leave it pointing elsewhere, so the setter refuses. For example, after reading
                ' MemberCoreSpecialization1, setting MemberCoreSpecialization to 7 throws; change
                ' the association property instead.
                If Me._MemberCoreSpecialization1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                ' PropertyChanging must come before the store so the tracker can capture the
                ' original value.
                Me.SendPropertyChanging
                Me._MemberCoreSpecialization = value
                Me.SendPropertyChanged("MemberCoreSpecialization")
            End If
        End Set
    End Property
    
    <Column(Storage:="_Modifier", DbType:="Int")>  _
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
    
    <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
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
    
    <Column(Storage:="_Creator", DbType:="Int")>  _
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
    
    <Column(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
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
    
    <Column(Storage:="_CourseTask", DbType:="NVarChar(250)")>  _
    Public Property CourseTask() As String
        Get
            Return Me._CourseTask
        End Get
        Set
            If (String.Equals(Me._CourseTask, value) = false) Then
                Me.SendPropertyChanging
                Me._CourseTask = value
                Me.SendPropertyChanged("CourseTask")
            End If
        End Set
    End Property
    
    <Column(Storage:="_MW_Validation", DbType:="SmallInt")>  _
    Public Property MW_Validation() As System.Nullable(Of Short)
        Get
            Return Me._MW_Validation
        End Get
        Set
            If (Me._MW_Validation.Equals(value) = false) Then
                ' Same guard as for MemberCoreSpecialization. Change this key through
                ' MW_Validation1 once that reference is live.
                If Me._MW_Validation1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_Validation = value
                Me.SendPropertyChanged("MW_Validation")
            End If
        End Set
    End Property
    
    <Association(Name:="MemberCoreSpecialization_ControllerContract", Storage:="_MemberCoreSpecialization1", ThisKey:="MemberCoreSpecialization", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCoreSpecialization1() As MemberCoreSpecialization
        Get
            Return Me._MemberCoreSpecialization1.Entity
        End Get
        Set
            Dim previousValue As MemberCoreSpecialization = Me._MemberCoreSpecialization1.Entity
            ' The body runs when a different entity is assigned, or when the reference was never
            ' loaded. In the second case, assigning Nothing to an unloaded reference still clears
            ' the key.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCoreSpecialization1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    ' Detaches from the old parent: the reference is cleared first, then this
                    ' contract is removed from that parent's ControllerContracts.
                    Me._MemberCoreSpecialization1.Entity = Nothing
                    previousValue.ControllerContracts.Remove(Me)
                End If
                Me._MemberCoreSpecialization1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    ' Adds this contract to the new parent's collection and writes the parent's ID
                    ' straight into the backing field. It bypasses the MemberCoreSpecialization
                    ' setter, which would throw because the reference is now assigned.
                    value.ControllerContracts.Add(Me)
                    Me._MemberCoreSpecialization = value.ID
                Else
                    ' Assigning Nothing also clears the foreign key, so the column is saved as
                    ' NULL.
                    Me._MemberCoreSpecialization = Nothing
                End If
                ' Only the association name is announced; the accompanying change to the raw key
                ' raises no separate event.
                Me.SendPropertyChanged("MemberCoreSpecialization1")
            End If
        End Set
    End Property
    
    <Association(Name:="MW_Validation_ControllerContract", Storage:="_MW_Validation1", ThisKey:="MW_Validation", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_Validation1() As MW_Validation
        Get
            Return Me._MW_Validation1.Entity
        End Get
        Set
            Dim previousValue As MW_Validation = Me._MW_Validation1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_Validation1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_Validation1.Entity = Nothing
                    ' Mirrors MemberCoreSpecialization1: detach from the old MW_Validation before
                    ' attaching the new one.
                    previousValue.ControllerContracts.Remove(Me)
                End If
                Me._MW_Validation1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.ControllerContracts.Add(Me)
                    ' The new parent's ID becomes the stored key without going through the guarded
                    ' MW_Validation setter.
                    Me._MW_Validation = value.ID
                Else
                    Me._MW_Validation = Nothing
                End If
                Me.SendPropertyChanged("MW_Validation1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging() 
        ' PropertyChangingEvent is the backing field VB creates for the event. Raising is skipped
        ' when nothing has subscribed.
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String]) 
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = true) Then
            ' A new args object is built on each call because, unlike the changing event, it
            ' carries the property name.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
