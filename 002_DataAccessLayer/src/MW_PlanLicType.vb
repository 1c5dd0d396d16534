' Maps rows of the dbo.MW_PlanLicType table to objects for LINQ to SQL, with a small-integer
' primary key, a fixed-width description and a one-to-many set of MemberCoreLicense rows. Each
' setter raises a changing notification before storing and a changed notification after, so a
' subscribed change tracker can capture the old value first. The child set calls back into this
' object on each add or remove, keeping each child's back-reference in step with the parent.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_PlanLicType")>  _
Public Class MW_PlanLicType
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance with an empty property name is reused for every changing notification,
    ''' so setters allocate nothing here and listeners learn only that some change is coming.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Short
    
    Private _Description As String
    
    Private _MemberCoreLicenses As EntitySet(Of MemberCoreLicense)
    
    Public Sub New()
        MyBase.New
        ' The attach and detach handlers passed here run whenever a license is added to or removed
        ' from the set.
        Me._MemberCoreLicenses = New EntitySet(Of MemberCoreLicense)(AddressOf Me.attach_MemberCoreLicenses, AddressOf Me.detach_MemberCoreLicenses)
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set
            ' Equal values skip both events and the store, so setting ID to 5 when it is already 5
            ' raises nothing.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NChar(10)")>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            ' String.Equals accepts Nothing on either side without throwing.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_PlanLicType_MemberCoreLicense", Storage:="_MemberCoreLicenses", ThisKey:="ID", OtherKey:="MW_PlanLicType")>  _
    Public Property MemberCoreLicenses() As EntitySet(Of MemberCoreLicense)
        Get
            Return Me._MemberCoreLicenses
        End Get
        Set
            ' Assign replaces the set's contents rather than the set itself, so the attach and
            ' detach callbacks stay wired.
            Me._MemberCoreLicenses.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    Private Sub attach_MemberCoreLicenses(ByVal entity As MemberCoreLicense)
        Me.SendPropertyChanging
        ' Adding a license points its MW_PlanLicType1 at this object, after this object signals a
        ' change.
        entity.MW_PlanLicType1 = Me
    End Sub
    
    Private Sub detach_MemberCoreLicenses(ByVal entity As MemberCoreLicense)
        Me.SendPropertyChanging
        ' Removing a license clears that reference to Nothing.
        entity.MW_PlanLicType1 = Nothing
    End Sub
End Class
