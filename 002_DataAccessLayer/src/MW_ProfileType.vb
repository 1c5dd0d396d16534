' Maps rows of the dbo.MW_ProfileType table to LINQ to SQL objects, each with a small-integer key,
' a description and the MemberProfile rows that refer to it. Each setter notifies listeners before
' and after a real change and skips equal values. The constructor wires the MemberProfiles set to
' attach and detach callbacks. These keep each profile's back-reference set to this instance while
' it is in the set, and clear it once it leaves.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Table(Name:="dbo.MW_ProfileType")>  _
Public Class MW_ProfileType
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' A single name-less args object is reused for every PropertyChanging event.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Short
    
    Private _Description As String
    
    Private _MemberProfiles As EntitySet(Of MemberProfile)
    
    Public Sub New()
        MyBase.New
        Me._MemberProfiles = New EntitySet(Of MemberProfile)(AddressOf Me.attach_MemberProfiles, AddressOf Me.detach_MemberProfiles)
    End Sub
    
    <Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set
            ' With _ID at 6, assigning 6 is silent. Assigning 9 notifies, stores 9 and reports
            ' "ID".
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Column(Storage:="_Description", DbType:="NVarChar(250)")>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            ' Nothing compared with Nothing is equal here, so no events are raised.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Profiles are matched where their MW_ProfileType column equals this ID.
    ''' </summary>
    <Association(Name:="MW_ProfileType_MemberProfile", Storage:="_MemberProfiles", ThisKey:="ID", OtherKey:="MW_ProfileType")>  _
    Public Property MemberProfiles() As EntitySet(Of MemberProfile)
        Get
            Return Me._MemberProfiles
        End Get
        Set
            ' Assign loads items into the existing set, so the callbacks from the constructor
            ' still run for it.
            Me._MemberProfiles.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
    
    Private Sub attach_MemberProfiles(ByVal entity As MemberProfile)
        ' The parent's change is announced before the profile is linked back to it.
        Me.SendPropertyChanging
        entity.MW_ProfileType1 = Me
    End Sub
    
    Private Sub detach_MemberProfiles(ByVal entity As MemberProfile)
        Me.SendPropertyChanging
        ' The profile's back-reference is cleared when it is removed from the set.
        entity.MW_ProfileType1 = Nothing
    End Sub
End Class
