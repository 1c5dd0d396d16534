Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel


<Table(Name:="dbo.MW_OfficeLevel")>  _
Public Class MW_OfficeLevel
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    Public Sub New()
        MyBase.New
        ' Wiring the callbacks at construction means every membership change, including one made
        ' through Assign, updates the child's reference.
        Me._BI_ProjectReqTypes = New EntitySet(Of BI_ProjectReqType)(AddressOf Me.attach_BI_ProjectReqTypes, AddressOf Me.detach_BI_ProjectReqTypes)
    End Sub
    
    <Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set
            ' Writing the same key again raises no notifications and leaves the object unchanged.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The column holds only 50 characters, but the setter accepts a string of any length.
    ''' </summary>
    <Column(Storage:="_Description", DbType:="NVarChar(50)")>  _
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
    
    <Association(Name:="MW_OfficeLevel_BI_ProjectReqType", Storage:="_BI_ProjectReqTypes", ThisKey:="ID", OtherKey:="MW_OfficeLevel")>  _
    Public Property BI_ProjectReqTypes() As EntitySet(Of BI_ProjectReqType)
        Get
            Return Me._BI_ProjectReqTypes
        End Get
        Set
            ' Assign fills the existing set from the given sequence instead of replacing it.
            Me._BI_ProjectReqTypes.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    Private Sub attach_BI_ProjectReqTypes(ByVal entity As BI_ProjectReqType)
        ' PropertyChanging on this object comes before the child is pointed at it, so the parent's
        ' change is recorded first.
        Me.SendPropertyChanging
        entity.MW_OfficeLevel1 = Me
    End Sub
    
    Private Sub detach_BI_ProjectReqTypes(ByVal entity As BI_ProjectReqType)
        Me.SendPropertyChanging
        ' Clearing the child's reference is the counterpart of the attach step.
        entity.MW_OfficeLevel1 = Nothing
    End Sub
    
    Private _ID As Short
    
    Private _Description As String
    
    Private _BI_ProjectReqTypes As EntitySet(Of BI_ProjectReqType)
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
End Class
