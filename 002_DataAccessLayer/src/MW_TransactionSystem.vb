' Maps dbo.MW_TransactionSystem rows for LINQ to SQL as a SmallInt key, a description and the
' MemberCoreTransaction rows that refer to that key. Setters raise PropertyChanging before a write
' and PropertyChanged after it, and only when the value really differs. Adding a transaction to
' MemberCoreTransactions sets its MW_TransactionSystem1 to this instance through the attach
' callback, and removing it clears that property.
Option Strict On
Option Explicit On

Imports System.Data.Linq

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_TransactionSystem")> _
Public Class MW_TransactionSystem
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A single shared argument serves every PropertyChanging notice, so no object is created per
    ''' change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _ID As Short

    Private _Description As String

    Private _MemberCoreTransactions As EntitySet(Of MemberCoreTransaction)

    Public Sub New()
        ' The callbacks are wired here, so the set this object exposes keeps its children's
        ' back-references in step from the start.
        Me._MemberCoreTransactions = New EntitySet(Of MemberCoreTransaction)(AddressOf Me.attach_MemberCoreTransactions, AddressOf Me.detach_MemberCoreTransactions)
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)> _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set
            ' The ID maps to a SmallInt primary key, so values stay within -32768 to 32767;
            ' setting the same value again raises no events.
            If ((Me._ID = value) _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            ' The comparison is ordinal, so replacing "Cash" with "cash" is a change while
            ' replacing Nothing with Nothing is not.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Belonging is decided by matching this ID against each child's MW_TransactionSystem member.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_TransactionSystem_MemberCoreTransaction", Storage:="_MemberCoreTransactions", ThisKey:="ID", OtherKey:="MW_TransactionSystem")> _
    Public Property MemberCoreTransactions() As EntitySet(Of MemberCoreTransaction)
        Get
            Return Me._MemberCoreTransactions
        End Get
        Set
            ' Assign keeps the same EntitySet, so its callbacks still fire for the items added and
            ' removed.
            Me._MemberCoreTransactions.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' The event is raised only when a handler is attached; the shared argument means the call
        ' costs no allocation.
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' The changing notice comes first, so a tracker sees this instance as modified before the
    ''' child's back-reference moves to it.
    ''' </summary>
    Private Sub attach_MemberCoreTransactions(ByVal entity As MemberCoreTransaction)
        Me.SendPropertyChanging
        entity.MW_TransactionSystem1 = Me
    End Sub

    ''' <summary>
    ''' The same notice is raised, then the transaction's link to this instance is set to Nothing.
    ''' </summary>
    Private Sub detach_MemberCoreTransactions(ByVal entity As MemberCoreTransaction)
        Me.SendPropertyChanging
        entity.MW_TransactionSystem1 = Nothing
    End Sub
End Class
