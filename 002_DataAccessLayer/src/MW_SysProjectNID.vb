Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

''' <summary>
''' Maps one row of dbo.MW_SysProjectNID, a SmallInt key and an optional 250-character description,
''' to a LINQ to SQL entity that is the parent of two child collections: ProjectNIDHistory rows and
''' ProjectNID rows. Both children match on their MW_SysProjectNID member against this ID. The
''' constructor gives each set its own attach and detach pair. Adding a child to either set points
''' that child's MW_SysProjectNID1 at this object, and removing it clears that reference. Scalar
''' setters notify only when the value differs.
''' </summary>
<System.Data.Linq.Mapping.Table(Name:="dbo.MW_SysProjectNID")>  _
Public Class MW_SysProjectNID
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _ProjectNIDHistories As EntitySet(Of ProjectNIDHistory)
	
	Private _ProjectNIDs As EntitySet(Of ProjectNID)
	
    <Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=True)>
    Public Property ID() As Short
		Get
            Return Me._ID
		End Get
		Set
			' Short equality decides this, so assigning the current key is a no-op with no events.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
    <Column(Storage:="_Description", DbType:="NVarChar(250)")>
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
	
    ''' <summary>
    ''' The history rows and the current ProjectNID rows are separate associations on the same key,
    ''' so a row in one set is not tracked by the other.
    ''' </summary>
    <Association(Name:="MW_SysProjectNID_ProjectNIDHistory", Storage:="_ProjectNIDHistories", ThisKey:="ID", OtherKey:="MW_SysProjectNID")>
    Public Property ProjectNIDHistories() As EntitySet(Of ProjectNIDHistory)
		Get
            Return Me._ProjectNIDHistories
		End Get
		Set
			Me._ProjectNIDHistories.Assign(value)
		End Set
	End Property
	
    <Association(Name:="MW_SysProjectNID_ProjectNID", Storage:="_ProjectNIDs", ThisKey:="ID", OtherKey:="MW_SysProjectNID")>
    Public Property ProjectNIDs() As EntitySet(Of ProjectNID)
		Get
            Return Me._ProjectNIDs
		End Get
		Set
			Me._ProjectNIDs.Assign(value)
		End Set
	End Property
	
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Public Sub New()
		MyBase.New
        ' The two sets are built independently. Each needs its own handlers because the child
        ' types differ, even though both set a member named MW_SysProjectNID1.
        Me._ProjectNIDHistories = New EntitySet(Of ProjectNIDHistory)(AddressOf Me.attach_ProjectNIDHistories, AddressOf Me.detach_ProjectNIDHistories)
        Me._ProjectNIDs = New EntitySet(Of ProjectNID)(AddressOf Me.attach_ProjectNIDs, AddressOf Me.detach_ProjectNIDs)
	End Sub
	
    Protected Overridable Sub SendPropertyChanging()
        If (Me.PropertyChangingEvent IsNot Nothing) Then
            ' Raised from the setters and from all four attach and detach handlers, always before
            ' the related state is altered.
            RaiseEvent PropertyChanging(Me, MW_SysProjectNID.emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(propertyName As String)
        If (Me.PropertyChangedEvent IsNot Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Sub attach_ProjectNIDHistories(ByVal entity As ProjectNIDHistory)
        Me.SendPropertyChanging
        entity.MW_SysProjectNID1 = Me
    End Sub

    Private Sub detach_ProjectNIDHistories(ByVal entity As ProjectNIDHistory)
        Me.SendPropertyChanging
        ' On removal from the history set, only the history row's reference is cleared; the
        ' ProjectNIDs set is untouched.
        entity.MW_SysProjectNID1 = Nothing
    End Sub

    Private Sub attach_ProjectNIDs(ByVal entity As ProjectNID)
        Me.SendPropertyChanging
        ' Works like the history handler, but for ProjectNID children: when one is added, the
        ' parent notifies first and then the child's reference is pointed at this object.
        entity.MW_SysProjectNID1 = Me
    End Sub

    Private Sub detach_ProjectNIDs(ByVal entity As ProjectNID)
        Me.SendPropertyChanging
        entity.MW_SysProjectNID1 = Nothing
    End Sub
End Class
