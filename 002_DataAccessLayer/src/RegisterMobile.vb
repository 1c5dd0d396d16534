<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.RegisterMobile")>  _
Public Class RegisterMobile
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance with an empty name serves every change notice. No argument object is
    ''' built per set, and listeners are not told which property is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Decimal
    
    Private _Mobile As String
    
    Private _RegisterDateTime As String
    
    Private _ActiveCode As String
    
    Private _OwnerRegisterInfos As System.Data.Linq.EntitySet(Of OwnerRegisterInfo)
    
    Public Sub New()
        MyBase.New
        Me._OwnerRegisterInfos = New System.Data.Linq.EntitySet(Of OwnerRegisterInfo)(AddressOf Me.attach_OwnerRegisterInfos, AddressOf Me.detach_OwnerRegisterInfos)
    End Sub
    
    ''' <summary>
    ''' The database fills this value on insert and it is read back afterwards. A value set before
    ''' insert is not written.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            ' Equal values raise no events, so setting the current value again does not mark the
            ' row as changed.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Mobile", DbType:="NVarChar(50)")>  _
    Public Property Mobile() As String
        Get
            Return Me._Mobile
        End Get
        Set
            ' String.Equals treats Nothing and an empty string as different, so swapping one for
            ' the other still counts as a change.
            If (String.Equals(Me._Mobile, value) = false) Then
                Me.SendPropertyChanging
                Me._Mobile = value
                Me.SendPropertyChanged("Mobile")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Held as text of up to 50 characters; nothing here checks its format.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RegisterDateTime", DbType:="NVarChar(50)")>  _
    Public Property RegisterDateTime() As String
        Get
            Return Me._RegisterDateTime
        End Get
        Set
            If (String.Equals(Me._RegisterDateTime, value) = false) Then
                Me.SendPropertyChanging
                Me._RegisterDateTime = value
                Me.SendPropertyChanged("RegisterDateTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ActiveCode", DbType:="NVarChar(50)")>  _
    Public Property ActiveCode() As String
        Get
            Return Me._ActiveCode
        End Get
        Set
            If (String.Equals(Me._ActiveCode, value) = false) Then
                Me.SendPropertyChanging
                Me._ActiveCode = value
                Me.SendPropertyChanged("ActiveCode")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="RegisterMobile_OwnerRegisterInfo", Storage:="_OwnerRegisterInfos", ThisKey:="ID", OtherKey:="RegisterMobile")>  _
    Public Property OwnerRegisterInfos() As System.Data.Linq.EntitySet(Of OwnerRegisterInfo)
        Get
            Return Me._OwnerRegisterInfos
        End Get
        Set
            ' Assign refills the existing set rather than replacing it, so the attach and detach
            ' hooks wired in the constructor stay in force.
            Me._OwnerRegisterInfos.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' Runs when an OwnerRegisterInfo is added to OwnerRegisterInfos. Pointing its RegisterMobile1
    ''' back at this row keeps both ends of the link in step. Changing is raised on this side before
    ''' the other side moves.
    ''' </summary>
    Private Sub attach_OwnerRegisterInfos(ByVal entity As OwnerRegisterInfo)
        Me.SendPropertyChanging
        entity.RegisterMobile1 = Me
    End Sub
    
    ''' <summary>
    ''' Runs when a row is removed from the set and clears its back reference, so the removed row no
    ''' longer points at this one.
    ''' </summary>
    Private Sub detach_OwnerRegisterInfos(ByVal entity As OwnerRegisterInfo)
        Me.SendPropertyChanging
        entity.RegisterMobile1 = Nothing
    End Sub
End Class
