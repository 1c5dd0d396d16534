' Maps rows of dbo.OwnerPlanSetting for LINQ to SQL as seven nullable bit flags plus a
' database-generated integer key. Each flag property compares the incoming value with its backing
' field and, only on a real change, raises PropertyChanging, stores the value and raises
' PropertyChanged with its own name. The two protected Send methods carry all notification, so a
' DataContext can record the row as modified before any field is overwritten.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.OwnerPlanSetting")> _
Public Class OwnerPlanSetting
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' A single shared args object with an empty property name is reused for every pre-change
    ''' notification on all instances; handlers get the sender but not the property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Public Sub New()
        MyBase.New
    End Sub

    Private _ID As Integer

    Private _CheckExistNID As System.Nullable(Of Boolean)

    Private _RegisterOrganAfterReq As System.Nullable(Of Boolean)

    Private _RegisterOrganAfterMember As System.Nullable(Of Boolean)

    Private _TotalSanadAfterConfirm As System.Nullable(Of Boolean)

    Private _BeMemberPayer As System.Nullable(Of Boolean)

    Private _IdenitifyDocNeed As System.Nullable(Of Boolean)

    Private _ExistPishTfk As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Identity column: the database picks the value on insert and AutoSync.OnInsert writes it back
    ''' into _ID after SubmitChanges, so a new object reports 0 until then.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Integer)
            ' Assigning the value already held raises no events and leaves the entity unmodified
            ' in change tracking.
            If ((Me._ID = value) _
                = false) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Bit column mapped to Nullable(Of Boolean), so each flag has three states: Nothing for a NULL
    ''' column, True and False.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CheckExistNID", DbType:="Bit")> _
    Public Property CheckExistNID() As System.Nullable(Of Boolean)
        Get
            Return Me._CheckExistNID
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            ' Nothing and False are different here: Nullable Equals returns False for Nothing
            ' versus False, so clearing a flag from False to Nothing, or setting Nothing to False,
            ' raises both events; False to False raises none.
            If (Me._CheckExistNID.Equals(value) = false) Then
                ' Raised before the field changes so a tracker still sees the old flag value.
                Me.SendPropertyChanging()
                Me._CheckExistNID = value
                Me.SendPropertyChanged("CheckExistNID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RegisterOrganAfterReq", DbType:="Bit")> _
    Public Property RegisterOrganAfterReq() As System.Nullable(Of Boolean)
        Get
            Return Me._RegisterOrganAfterReq
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._RegisterOrganAfterReq.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._RegisterOrganAfterReq = value
                Me.SendPropertyChanged("RegisterOrganAfterReq")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RegisterOrganAfterMember", DbType:="Bit")> _
    Public Property RegisterOrganAfterMember() As System.Nullable(Of Boolean)
        Get
            Return Me._RegisterOrganAfterMember
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._RegisterOrganAfterMember.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._RegisterOrganAfterMember = value
                Me.SendPropertyChanged("RegisterOrganAfterMember")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TotalSanadAfterConfirm", DbType:="Bit")> _
    Public Property TotalSanadAfterConfirm() As System.Nullable(Of Boolean)
        Get
            Return Me._TotalSanadAfterConfirm
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._TotalSanadAfterConfirm.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._TotalSanadAfterConfirm = value
                Me.SendPropertyChanged("TotalSanadAfterConfirm")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BeMemberPayer", DbType:="Bit")> _
    Public Property BeMemberPayer() As System.Nullable(Of Boolean)
        Get
            Return Me._BeMemberPayer
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._BeMemberPayer.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._BeMemberPayer = value
                Me.SendPropertyChanged("BeMemberPayer")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IdenitifyDocNeed", DbType:="Bit")> _
    Public Property IdenitifyDocNeed() As System.Nullable(Of Boolean)
        Get
            Return Me._IdenitifyDocNeed
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            If (Me._IdenitifyDocNeed.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._IdenitifyDocNeed = value
                Me.SendPropertyChanged("IdenitifyDocNeed")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExistPishTfk", DbType:="Bit")> _
    Public Property ExistPishTfk() As System.Nullable(Of Boolean)
        Get
            Return Me._ExistPishTfk
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            ' This flag follows the same rule as the others; callers testing it must handle
            ' Nothing separately, because reading .Value on Nothing throws
            ' InvalidOperationException.
            If (Me._ExistPishTfk.Equals(value) = false) Then
                Me.SendPropertyChanging()
                Me._ExistPishTfk = value
                Me.SendPropertyChanged("ExistPishTfk")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Skips raising when no handler is attached; Overridable so a derived class can intercept
    ''' every pre-change notice in one override.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Runs after the store, so handlers reading the property get the new value; the name string
    ''' must match the property's name for bindings and trackers keyed on it.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub

End Class
