' Maps dbo.MW_TransactionType rows for LINQ to SQL as a SmallInt key, a description and the
' MemberCoreTransaction rows that carry this key. Setters skip unchanged values; otherwise they
' raise PropertyChanging, store the value and raise PropertyChanged, in that order. The
' MemberCoreTransactions set calls attach and detach callbacks that set or clear each
' transaction's MW_TransactionType1, so membership and back-reference stay consistent.
Option Strict On
Option Explicit On

Imports System.Data.Linq

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_TransactionType")> _
Public Class MW_TransactionType
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One argument instance is shared by all objects of this class for changing notices.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _ID As Short

    Private _Description As String

    Private _MemberCoreTransactions As EntitySet(Of MemberCoreTransaction)

    Public Sub New()
        ' Giving the set its callbacks at construction means every later add or remove goes
        ' through attach_MemberCoreTransactions or detach_MemberCoreTransactions.
        Me._MemberCoreTransactions = New EntitySet(Of MemberCoreTransaction)(AddressOf Me.attach_MemberCoreTransactions, AddressOf Me.detach_MemberCoreTransactions)
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)> _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set
            ' A write of an equal Short is ignored; only a real change, say 3 to 4, produces both
            ' notices.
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
            ' Nothing and Nothing compare equal and raise nothing; any differing text, including a
            ' change only in letter case, raises both events.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A MemberCoreTransaction belongs here when its MW_TransactionType member equals this ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_TransactionType_MemberCoreTransaction", Storage:="_MemberCoreTransactions", ThisKey:="ID", OtherKey:="MW_TransactionType")> _
    Public Property MemberCoreTransactions() As EntitySet(Of MemberCoreTransaction)
        Get
            Return Me._MemberCoreTransactions
        End Get
        Set
            ' Assign replaces the contents, not the set, so the wired callbacks run for the items
            ' it adds or removes.
            Me._MemberCoreTransactions.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' Nothing is raised when no handler is subscribed.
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
    ''' This instance announces a change before it becomes the transaction's MW_TransactionType1, so
    ''' a listener sees the notice ahead of the link.
    ''' </summary>
    Private Sub attach_MemberCoreTransactions(ByVal entity As MemberCoreTransaction)
        Me.SendPropertyChanging
        entity.MW_TransactionType1 = Me
    End Sub

    ''' <summary>
    ''' On removal the same notice precedes setting the transaction's link to Nothing.
    ''' </summary>
    Private Sub detach_MemberCoreTransactions(ByVal entity As MemberCoreTransaction)
        Me.SendPropertyChanging
        entity.MW_TransactionType1 = Nothing
    End Sub
End Class
