' Maps rows of dbo.MW_DesignParamM to LINQ to SQL objects with a SmallInt key, an optional
' description of up to 250 characters and a set of ProjectNIDCopy rows whose MW_DesignParamM
' column holds this ID. Setters raise PropertyChanging before a write and PropertyChanged after
' it, and skip both when the value is unchanged. Adding a child to the set or removing one runs a
' callback that keeps the child's back-reference matching.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_DesignParamM")>  _
Partial Public Class MW_DesignParamM
	Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
	Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Short
	
	Private _Description As String
	
	Private _ProjectNIDCopies As EntitySet(Of ProjectNIDCopy)
	
        
    Public Sub New()
        MyBase.New
        ' The set is wired to this instance's attach and detach methods, so membership changes
        ' update each child's MW_DesignParamM1.
        Me._ProjectNIDCopies = New EntitySet(Of ProjectNIDCopy)(AddressOf Me.attach_ProjectNIDCopies, AddressOf Me.detach_ProjectNIDCopies)
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set
			' Setting ID to its current value, e.g. 3 to 3, raises neither event.
			If ((Me._ID = value)  _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
        
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
	Public Property Description() As String
		Get
			Return Me._Description
		End Get
		Set
			' Two Nothing values compare equal here, so no events are raised for them.
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
        
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_DesignParamM_ProjectNIDCopy", Storage:="_ProjectNIDCopies", ThisKey:="ID", OtherKey:="MW_DesignParamM")>  _
	Public Property ProjectNIDCopies() As EntitySet(Of ProjectNIDCopy)
		Get
			Return Me._ProjectNIDCopies
		End Get
		Set
			' Assign fills the existing set, so the constructor's callbacks still run for each
			' item.
			Me._ProjectNIDCopies.Assign(value)
		End Set
	End Property
        
    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
        
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
    Protected Overridable Sub SendPropertyChanging()
		' Nothing is raised when no handler is subscribed.
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
        
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
        
    ''' <summary>
    ''' PropertyChanging is raised on this entity before the child's MW_DesignParamM1 is pointed at
    ''' it.
    ''' </summary>
    Private Sub attach_ProjectNIDCopies(ByVal entity As ProjectNIDCopy)
		Me.SendPropertyChanging
		entity.MW_DesignParamM1 = Me
	End Sub
        
    ''' <summary>
    ''' Only PropertyChanging is raised here, and then the child's back-reference is cleared.
    ''' </summary>
    Private Sub detach_ProjectNIDCopies(ByVal entity As ProjectNIDCopy)
		Me.SendPropertyChanging
		entity.MW_DesignParamM1 = Nothing
	End Sub
End Class
