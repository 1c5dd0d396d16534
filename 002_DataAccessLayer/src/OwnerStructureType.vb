' Maps one row of the dbo.OwnerStructureType table for LINQ to SQL, with one property per column
' plus a reference to the owning OwnerProject row. Each scalar setter runs in the same order: it
' skips unchanged values, raises PropertyChanging, stores the field, then raises PropertyChanged
' with the property name, and that is how a tracking DataContext sees edits. The OwnerProject key
' field and the OwnerProject1 reference share state. Setting the reference rewrites the key and
' updates the parents' OwnerStructureTypes collections, and setting the key directly is refused
' once the reference has been loaded or assigned.
Option Strict On
Option Explicit On
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


''' <summary>
''' LINQ to SQL builds its SQL from these mapping attributes, so the table and column details here
''' must match the database.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.OwnerStructureType")>
Public Class OwnerStructureType
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Private Fields"
    ''' <summary>
    ''' This is 0 on a new instance until the row is inserted, because the database generates the
    ''' value.
    ''' </summary>
    Private _ID As Decimal
    Private _OwnerProject As Decimal?
    Private _BI_StructureType As Integer?
    Private _Modifier As Integer?
    Private _ModifiedDate As String
    Private _Creator As Integer?
    Private _CreatedDate As String
    ''' <summary>
    ''' Holds the parent row. Its key is mirrored in _OwnerProject, so the two must change together.
    ''' </summary>
    Private _OwnerProject1 As EntityRef(Of OwnerProject)
#End Region

#Region "CsCodeGen.SimpleProperty"
    ''' <summary>
    ''' AutoSync.OnInsert makes LINQ to SQL copy the generated identity back into _ID after
    ''' SubmitChanges inserts the row.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            If (Me._ID <> value) Then
                ' PropertyChanging fires before the field changes so that a tracking DataContext
                ' can record the original value first.
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
#End Region

#Region "CsCodeGen.SimpleProperty"
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OwnerProject", DbType:="Decimal(36,0)")>
    Public Property OwnerProject() As Decimal?
        Get
            Return Me._OwnerProject
        End Get
        Set(ByVal value As Decimal?)
            ' Nullable Equals treats two Nothing values as equal, so assigning Nothing over
            ' Nothing raises no events.
            If (Me._OwnerProject.Equals(value) = False) Then
                ' Once the reference is loaded or assigned, the key can change only through
                ' OwnerProject1. Otherwise the key and the referenced entity could disagree.
                If Me._OwnerProject1.HasLoadedOrAssignedValue Then Throw New ForeignKeyReferenceAlreadyHasValueException
                Me.SendPropertyChanging()
                Me._OwnerProject = value
                Me.SendPropertyChanged("OwnerProject")
            End If
        End Set
    End Property
#End Region

#Region "CsCodeGen.SimpleProperty"
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_StructureType", DbType:="Int")>
    Public Property BI_StructureType() As Integer?
        Get
            Return Me._BI_StructureType
        End Get
        Set(ByVal value As Integer?)
            If (Me._BI_StructureType.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._BI_StructureType = value
                Me.SendPropertyChanged("BI_StructureType")
            End If
        End Set
    End Property
#End Region

#Region "CsCodeGen.SimpleProperty"
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>
    Public Property Modifier() As Integer?
        Get
            Return Me._Modifier
        End Get
        Set(ByVal value As Integer?)
            If (Me._Modifier.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property
#End Region

#Region "CsCodeGen.SimpleProperty"
    ''' <summary>
    ''' NChar(10) is fixed width, so SQL Server returns values padded with trailing spaces, and the
    ''' ordinal String.Equals below counts padded and unpadded text as different.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ModifiedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property
#End Region

#Region "CsCodeGen.SimpleProperty"
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>
    Public Property Creator() As Integer?
        Get
            Return Me._Creator
        End Get
        Set(ByVal value As Integer?)
            If (Me._Creator.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property
#End Region

#Region "CsCodeGen.SimpleProperty"
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._CreatedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property
#End Region

#Region "CsCodeGen.SimpleProperty"
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OwnerProject_OwnerStructureType", Storage:="_OwnerProject1", ThisKey:="OwnerProject", OtherKey:="ID", IsForeignKey:=True, DeleteRule:="CASCADE")>
    Public Property OwnerProject1() As OwnerProject
        Get
            Return Me._OwnerProject1.Entity
        End Get
        Set(ByVal value As OwnerProject)
            Dim previousValue As OwnerProject = Me._OwnerProject1.Entity
            ' The body also runs when the reference has never been loaded or assigned, so even a
            ' first assignment of Nothing marks it as assigned.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._OwnerProject1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before Remove. If Remove calls back into this
                    ' setter, the setter finds Nothing already stored and leaves the rest alone.
                    Me._OwnerProject1.Entity = Nothing
                    previousValue.OwnerStructureTypes.Remove(Me)
                End If
                Me._OwnerProject1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerStructureTypes.Add(Me)
                    ' The key is written straight to the field, because the OwnerProject setter
                    ' would throw now. For example, moving from parent ID 3 to ID 7 removes this
                    ' row from 3's collection, adds it to 7's, sets _OwnerProject to 7, and raises
                    ' only the OwnerProject1 notification.
                    Me._OwnerProject = value.ID
                Else
                    ' Detaching clears the nullable key, so the row is saved with a null
                    ' OwnerProject.
                    Me._OwnerProject = Nothing
                End If
                Me.SendPropertyChanged("OwnerProject1")
            End If
        End Set
    End Property
#End Region

    Public Sub New()
        MyBase.New()
        ' The key setter and the reference accessors both dereference this EntityRef, so it must
        ' exist before any property is used.
        Me._OwnerProject1 = New EntityRef(Of OwnerProject)()
    End Sub

#Region "INotifyPropertyChanging"
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
#End Region

#Region "INotifyPropertyChanged"
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
#End Region

#Region "NotifyChanging(propertyName)"
    Protected Overridable Sub SendPropertyChanging()
        If (PropertyChangingEvent Is Nothing) = False Then
            ' The shared arguments carry an empty name, so listeners learn that something is
            ' changing but not which property.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
#End Region
#Region "NotifyChanged(propertyName)"
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (PropertyChangedEvent Is Nothing) = False Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
#End Region

    Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)
End Class
