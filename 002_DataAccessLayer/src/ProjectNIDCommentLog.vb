' Represents one row of dbo.ProjectNIDCommentLog for LINQ to SQL. The row holds comment text, a
' user name, a date and time kept as text, an NID string and a nullable link to a ProjectNID row.
' Each setter compares against the stored value, and only on a difference does it raise
' PropertyChanging, store the value and raise PropertyChanged with the property's name. The
' ProjectNID key and the ProjectNID1 reference are two views of one link. Setting the reference
' updates the key field and the parent's ProjectNIDCommentLogs collection, and once the reference
' is loaded or assigned the key can no longer be set on its own.
Option Explicit On
Option Strict On
Option Infer On


Imports System

Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ProjectNIDCommentLog")>
Public Class ProjectNIDCommentLog
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Reused for every PropertyChanging raise; its empty name says only that something on this
    ''' object is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _NID As String

    Private _ProjectNID As System.Nullable(Of Decimal)

    Private _UserComment As String

    Private _UserFullName As String

    Private _DateAndTime As String

    ''' <summary>
    ''' Backs ProjectNID1; while it has no loaded or assigned value, the ProjectNID key may be
    ''' written directly.
    ''' </summary>
    Private _ProjectNID1 As System.Data.Linq.EntityRef(Of ProjectNID)

    Public Sub New()
        MyBase.New()
        ' Resets the EntityRef structure to its default, unloaded state, so a new object starts
        ' with a writable key.
        Me._ProjectNID1 = CType(Nothing, System.Data.Linq.EntityRef(Of ProjectNID))

    End Sub

    ''' <summary>
    ''' The identity is produced by the database; after insert, AutoSync OnInsert stores it in _ID,
    ''' so a new object reads 0 until then.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(value As Decimal)
            If Decimal.Compare(Me._ID, value) <> 0 Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NID", DbType:="NVarChar(250)")>
    Public Property NID() As String
        Get
            Return Me._NID
        End Get
        Set(value As String)
            If String.Equals(Me._NID, value) = False Then
                Me.SendPropertyChanging()
                Me._NID = value
                Me.SendPropertyChanged("NID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNID", DbType:="Decimal(36,0)")>
    Public Property ProjectNID() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNID
        End Get
        Set(value As System.Nullable(Of Decimal))
            ' Nothing to Nothing compares equal, so it raises no events; 5 to Nothing differs and
            ' proceeds.
            If Me._ProjectNID.Equals(value) = False Then
                ' Throws instead of letting the key drift away from an already attached
                ' ProjectNID1, which would leave the two pointing at different rows.
                If Me._ProjectNID1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._ProjectNID = value
                Me.SendPropertyChanged("ProjectNID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserComment", DbType:="NVarChar(4000)")>
    Public Property UserComment() As String
        Get
            Return Me._UserComment
        End Get
        Set(value As String)
            ' Comparison is ordinal and null-tolerant, so a change in letter case alone still
            ' raises both events.
            If String.Equals(Me._UserComment, value) = False Then
                Me.SendPropertyChanging()
                Me._UserComment = value
                Me.SendPropertyChanged("UserComment")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserFullName", DbType:="NVarChar(250)")>
    Public Property UserFullName() As String
        Get
            Return Me._UserFullName
        End Get
        Set(value As String)
            If String.Equals(Me._UserFullName, value) = False Then
                Me.SendPropertyChanging()
                Me._UserFullName = value
                Me.SendPropertyChanged("UserFullName")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DateAndTime", DbType:="NVarChar(250)")>
    Public Property DateAndTime() As String
        Get
            Return Me._DateAndTime
        End Get
        Set(value As String)
            ' The value is stored as text with no parsing or format check, so two spellings of the
            ' same moment count as a change.
            If String.Equals(Me._DateAndTime, value) = False Then
                Me.SendPropertyChanging()
                Me._DateAndTime = value
                Me.SendPropertyChanged("DateAndTime")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNID_ProjectNIDCommentLog", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=True)>
    Public Property ProjectNID1() As ProjectNID
        Get
            Return Me._ProjectNID1.Entity
        End Get

        Set(value As ProjectNID)
            Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
            ' With previous P and value Q, Equals is False and the setter runs; with P and P on a
            ' loaded reference, it selects True and skips; with P and P on an unloaded one, it
            ' runs to record the assignment.
            If If(Object.Equals(previousValue, value), Me._ProjectNID1.HasLoadedOrAssignedValue, False) = False Then
                Me.SendPropertyChanging()
                If previousValue IsNot Nothing Then
                    ' Emptied first so that, if removal from the old parent's collection re-enters
                    ' this setter, the call finds no previous parent and ends without looping.
                    Me._ProjectNID1.Entity = Nothing
                    previousValue.ProjectNIDCommentLogs.Remove(Me)
                End If
                ' The new parent is stored before Add, so an echo from the parent's collection
                ' sees the same entity already assigned and returns at once.
                Me._ProjectNID1.Entity = value
                If value IsNot Nothing Then
                    value.ProjectNIDCommentLogs.Add(Me)
                    ' Updates the storage field directly, because the ProjectNID setter would
                    ' throw now that the reference is assigned; clearing the parent leaves an
                    ' empty Nullable.
                    Me._ProjectNID = value.ID
                Else
                    Me._ProjectNID = New System.Nullable(Of Decimal)
                End If

                Me.SendPropertyChanged("ProjectNID1")
            End If

        End Set
    End Property


    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' No handler attached means no raise, so an untracked object pays only this check.
        If Me.PropertyChangingEvent IsNot Nothing Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    Protected Overridable Sub SendPropertyChanged(propertyName As [String])
        If Me.PropertyChangedEvent IsNot Nothing Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If

    End Sub
End Class
