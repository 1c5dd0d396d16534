' Maps one row of the dbo.ForcedPayToMember table to a LINQ to SQL entity with change
' notification. Column setters raise PropertyChanging, write the field and then raise
' PropertyChanged, and they skip all three steps when the value is unchanged. The
' BI_MemberCoreToPay key is tied to the BI_MemberCoreToPay1 reference. Setting the reference
' rewrites the key and updates the parent's ForcedPayToMembers collection, while setting the key
' directly is refused once the reference is loaded or assigned.
Option Strict On
Option Explicit On
Imports System
Imports System.Collections.Generic
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.ForcedPayToMember")>  _
Public Class ForcedPayToMember
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' This instance is shared and reused for every PropertyChanging event, so its property name is
    ''' always empty.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Decimal
    
    Private _MemberCoreActivityRequest As System.Nullable(Of Decimal)
    
    Private _BI_MemberCoreToPay As System.Nullable(Of Integer)
    
    Private _ForcedToPay As String
    
    Private _LetterComment As String
    
    ''' <summary>
    ''' This holds the parent BI_MemberCoreToPay object and stays unloaded until it is read from the
    ''' database or assigned, which is the state the key setter checks.
    ''' </summary>
    Private _BI_MemberCoreToPay1 As EntityRef(Of BI_MemberCoreToPay)
    
    Public Sub New()
        MyBase.New
        Me._BI_MemberCoreToPay1 = New EntityRef(Of BI_MemberCoreToPay)
    End Sub
    
    ''' <summary>
    ''' The key is generated by the database, and after an insert LINQ to SQL writes the new
    ''' identity value into _ID through its Storage field.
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
    
    ''' <summary>
    ''' This is a plain nullable column with no association in this class, so it can be set freely.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreActivityRequest", DbType:="Decimal(36,0)")>  _
    Public Property MemberCoreActivityRequest() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreActivityRequest
        End Get
        Set
            If (Me._MemberCoreActivityRequest.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MemberCoreActivityRequest = value
                Me.SendPropertyChanged("MemberCoreActivityRequest")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_MemberCoreToPay", DbType:="Int")>  _
    Public Property BI_MemberCoreToPay() As System.Nullable(Of Integer)
        Get
            Return Me._BI_MemberCoreToPay
        End Get
        Set
            If (Me._BI_MemberCoreToPay.Equals(value) = false) Then
                ' This guard keeps the key and the loaded parent consistent: while
                ' BI_MemberCoreToPay1 is set, assigning a different number here throws
                ' ForeignKeyReferenceAlreadyHasValueException, and the parent must be reassigned
                ' through BI_MemberCoreToPay1 instead.
                If Me._BI_MemberCoreToPay1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._BI_MemberCoreToPay = value
                Me.SendPropertyChanged("BI_MemberCoreToPay")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ForcedToPay", DbType:="NVarChar(250)")>  _
    Public Property ForcedToPay() As String
        Get
            Return Me._ForcedToPay
        End Get
        Set
            If (String.Equals(Me._ForcedToPay, value) = false) Then
                Me.SendPropertyChanging
                Me._ForcedToPay = value
                Me.SendPropertyChanged("ForcedToPay")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LetterComment", DbType:="NVarChar(250)")>  _
    Public Property LetterComment() As String
        Get
            Return Me._LetterComment
        End Get
        Set
            If (String.Equals(Me._LetterComment, value) = false) Then
                Me.SendPropertyChanging
                Me._LetterComment = value
                Me.SendPropertyChanged("LetterComment")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_MemberCoreToPay_ForcedPayToMember", Storage:="_BI_MemberCoreToPay1", ThisKey:="BI_MemberCoreToPay", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_MemberCoreToPay1() As BI_MemberCoreToPay
        Get
            Return Me._BI_MemberCoreToPay1.Entity
        End Get
        Set
            Dim previousValue As BI_MemberCoreToPay = Me._BI_MemberCoreToPay1.Entity
            ' The setter proceeds when the parent differs or when the reference has never been
            ' loaded or assigned, so assigning Nothing on a new object still marks the reference
            ' as assigned and sets the key to Nothing.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_MemberCoreToPay1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' Clearing the reference before Remove means any re-entry into this setter
                    ' from Remove finds Nothing on both sides and returns without changes.
                    Me._BI_MemberCoreToPay1.Entity = Nothing
                    previousValue.ForcedPayToMembers.Remove(Me)
                End If
                Me._BI_MemberCoreToPay1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ForcedPayToMembers.Add(Me)
                    ' The key column follows the parent: a parent with ID 42 leaves
                    ' BI_MemberCoreToPay at 42, and assigning Nothing leaves it Nothing.
                    Me._BI_MemberCoreToPay = CType(value.ID,Integer)
                Else
                    Me._BI_MemberCoreToPay = CType(Nothing,System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("BI_MemberCoreToPay1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' This is called before each field write and is skipped when no handler is attached; the event
    ''' carries the shared empty-name arguments.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' This is called after each field write with the property's name, and because it is
    ''' Overridable a subclass may change or suppress the notification.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
