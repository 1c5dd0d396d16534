' Maps rows of dbo.MemberCoreCommentLog, each holding comment text, a date-and-time string and a
' user name, linked to a MemberCore row through a nullable Decimal key. Scalar setters raise
' PropertyChanging and PropertyChanged only when the value really changes. The MemberCore1
' navigation property keeps the MemberCore key column in step with the referenced object and calls
' Add and Remove on that object's MemberCoreCommentLogs. Writing the raw MemberCore key is refused
' once the reference has been loaded or assigned.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreCommentLog")> _
Public Class MemberCoreCommentLog
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _MemberCore As System.Nullable(Of Decimal)

    Private _UserComment As String

    Private _DateAndTime As String

    Private _UserFullName As String

    ''' <summary>
    ''' Holds the referenced MemberCore row; its ID is mirrored in _MemberCore whenever the
    ''' reference is set through MemberCore1.
    ''' </summary>
    Private _MemberCore1 As EntityRef(Of MemberCore)

    Public Sub New()
        MyBase.New()
        ' The reference starts unassigned, so the MemberCore key can still be written directly on
        ' a new object until MemberCore1 is set.
        Me._MemberCore1 = New EntityRef(Of MemberCore)()
    End Sub

    ''' <summary>
    ''' Identity value chosen by the database; AutoSync.OnInsert copies it back into _ID after the
    ''' insert, so a new object reads 0 until then.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            If ((Me._ID = value) _
        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")> _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._MemberCore.Equals(value) = False) Then
                ' After MemberCore1 has been loaded or assigned, even to Nothing, the key can
                ' change only through MemberCore1, so the two never point at different rows.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserComment", DbType:="NVarChar(4000)")> _
    Public Property UserComment() As String
        Get
            Return Me._UserComment
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._UserComment, value) = False) Then
                Me.SendPropertyChanging()
                Me._UserComment = value
                Me.SendPropertyChanged("UserComment")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The timestamp is stored as free text rather than a date type, so comparison and change
    ''' detection here are plain ordinal string equality.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DateAndTime", DbType:="NVarChar(250)")> _
    Public Property DateAndTime() As String
        Get
            Return Me._DateAndTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._DateAndTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._DateAndTime = value
                Me.SendPropertyChanged("DateAndTime")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserFullName", DbType:="NVarChar(250)")> _
    Public Property UserFullName() As String
        Get
            Return Me._UserFullName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._UserFullName, value) = False) Then
                Me.SendPropertyChanging()
                Me._UserFullName = value
                Me.SendPropertyChanged("UserFullName")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreCommentLog", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(ByVal value As MemberCore)
            ' Captured before overwriting, so the old parent's MemberCoreCommentLogs can still be
            ' told to drop this row.
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            ' Example: assigning the parent that is already stored gives equal objects on an
            ' assigned reference, so nothing runs. Assigning Nothing to a fresh object still
            ' passes through OrElse and marks the reference as assigned.
            If ((Object.Equals(previousValue, value) = False) _
            OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is emptied before Remove so that a callback from the old
                    ' parent that sets this property to Nothing finds an equal value and does
                    ' nothing.
                    Me._MemberCore1.Entity = Nothing
                    previousValue.MemberCoreCommentLogs.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    ' Add runs after the EntityRef already holds value, so a callback that assigns
                    ' this row back to the same parent stops at the guard.
                    value.MemberCoreCommentLogs.Add(Me)
                    ' The key field is written directly because the MemberCore setter would throw
                    ' ForeignKeyReferenceAlreadyHasValueException once the reference is assigned.
                    Me._MemberCore = value.ID
                Else
                    ' Detaching the comment from its parent leaves a NULL MemberCore key.
                    Me._MemberCore = CType(Nothing, Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' The one shared empty-name argument object is passed for every change, so handlers cannot
    ''' tell from it which property is about to change.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
