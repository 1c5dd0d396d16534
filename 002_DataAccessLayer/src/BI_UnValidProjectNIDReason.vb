' Maps each row of the dbo.BI_UnValidProjectNIDReason table to an object that LINQ to SQL can
' track, query and save. Scalar properties mirror the columns, and setters raise PropertyChanging
' before a write and PropertyChanged after it, so a DataContext can detect edits. Two EntitySet
' collections hold the child rows that point back at this row. Two EntityRef references hold the
' parent rows named by the nullable key columns. The association setters keep both sides in step
' by updating the parent's collection and the key column together.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_UnValidProjectNIDReason")>  _
Public Class BI_UnValidProjectNIDReason
	Implements INotifyPropertyChanging, INotifyPropertyChanged
    
	''' <summary>
	''' A single shared instance with an empty property name serves every PropertyChanging event, so
	''' listeners learn that the object is about to change but not which property.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
    Private _ID As Integer 
    
    Private _Description As String
    
    Private _MW_MemberTask As System.Nullable(Of Short)
    
    Private _BaseFormTemplate As System.Nullable(Of Decimal)
    
    ''' <summary>
    ''' Child rows whose BI_UnValidProjectNIDReason column equals this row's ID, as the association
    ''' on ProjectNIDUnValidLogs declares.
    ''' </summary>
    Private _ProjectNIDUnValidLogs As EntitySet(Of ProjectNIDUnValidLog)
    
    Private _ProjectNIDs As EntitySet(Of ProjectNID)
    
    ''' <summary>
    ''' Parent object for the _MW_MemberTask key. Once it has been loaded or assigned, the scalar
    ''' key property refuses direct writes.
    ''' </summary>
    Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)
    
    Private _BaseFormTemplate1 As EntityRef(Of BaseFormTemplate)
    
    Public Sub New()
        MyBase.New
        ' The attach and detach callbacks run when an entity is added to or removed from these
        ' sets, and they set the child's back-reference to this object.
        Me._ProjectNIDUnValidLogs = New EntitySet(Of ProjectNIDUnValidLog)(AddressOf Me.attach_ProjectNIDUnValidLogs, AddressOf Me.detach_ProjectNIDUnValidLogs)
        Me._ProjectNIDs = New EntitySet(Of ProjectNID)(AddressOf Me.attach_ProjectNIDs, AddressOf Me.detach_ProjectNIDs)
        Me._MW_MemberTask1 = New EntityRef(Of MW_MemberTask)()
        Me._BaseFormTemplate1 = New EntityRef(Of BaseFormTemplate)()
    End Sub
    
    ''' <summary>
    ''' The database fills this identity value on insert, and AutoSync.OnInsert copies it back into
    ''' the object after the insert is submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Integer 
        Get
            Return Me._ID
        End Get
        Set
            ' Writing the current value again raises no events, so the object is not marked as
            ' changed.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(2500)")>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            ' String.Equals is ordinal and handles Nothing, so Nothing and an empty string count
            ' as different values and switching between them raises events.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberTask", DbType:="SmallInt")>  _
    Public Property MW_MemberTask() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberTask
        End Get
        Set
            If (Me._MW_MemberTask.Equals(value) = false) Then
                ' After the parent reference has been loaded or assigned, changing the key
                ' directly would make it disagree with MW_MemberTask1, so this throws; change
                ' MW_MemberTask1 instead.
                If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_MemberTask = value
                Me.SendPropertyChanged("MW_MemberTask")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BaseFormTemplate", DbType:="Decimal(36,0)")>  _
    Public Property BaseFormTemplate() As System.Nullable(Of Decimal)
        Get
            Return Me._BaseFormTemplate
        End Get
        Set
            If (Me._BaseFormTemplate.Equals(value) = false) Then
                If Me._BaseFormTemplate1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._BaseFormTemplate = value
                Me.SendPropertyChanged("BaseFormTemplate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_UnValidProjectNIDReason_ProjectNIDUnValidLog", Storage:="_ProjectNIDUnValidLogs", ThisKey:="ID", OtherKey:="BI_UnValidProjectNIDReason")>  _
    Public Property ProjectNIDUnValidLogs() As EntitySet(Of ProjectNIDUnValidLog)
        Get
            Return Me._ProjectNIDUnValidLogs
        End Get
        Set
            ' Assign replaces the contents of the existing set rather than replacing the set
            ' itself, so the callbacks wired in the constructor stay attached.
            Me._ProjectNIDUnValidLogs.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_UnValidProjectNIDReason_ProjectNID", Storage:="_ProjectNIDs", ThisKey:="ID", OtherKey:="BI_UnValidProjectNIDReason")>  _
    Public Property ProjectNIDs() As EntitySet(Of ProjectNID)
        Get
            Return Me._ProjectNIDs
        End Get
        Set
            Me._ProjectNIDs.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberTask_BI_UnValidProjectNIDReason", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberTask1() As MW_MemberTask
        Get
            Return Me._MW_MemberTask1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
            ' The second test lets the first assignment through even when it is Nothing, because
            ' setting Entity marks the reference as assigned.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    ' The reference is cleared before the old parent's collection is told, so a
                    ' detach callback that sets this property to Nothing finds nothing to change
                    ' and does not run this block again.
                    Me._MW_MemberTask1.Entity = Nothing
                    previousValue.BI_UnValidProjectNIDReasons.Remove(Me)
                End If
                Me._MW_MemberTask1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    ' Entity is set before Add, so an attach callback that assigns this same
                    ' parent sees an equal, assigned value and does nothing.
                    value.BI_UnValidProjectNIDReasons.Add(Me)
                    ' The key is written to the field directly, because the MW_MemberTask setter
                    ' would throw now that the reference is assigned.
                    Me._MW_MemberTask = value.ID
                Else
                    ' A Nothing parent leaves the key column null, so the row is saved with no
                    ' parent.
                    Me._MW_MemberTask = CType(Nothing,System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_MemberTask1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BaseFormTemplate_BI_UnValidProjectNIDReason", Storage:="_BaseFormTemplate1", ThisKey:="BaseFormTemplate", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BaseFormTemplate1() As BaseFormTemplate
        Get
            Return Me._BaseFormTemplate1.Entity
        End Get
        Set
            Dim previousValue As BaseFormTemplate = Me._BaseFormTemplate1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BaseFormTemplate1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._BaseFormTemplate1.Entity = Nothing
                    previousValue.BI_UnValidProjectNIDReasons.Remove(Me)
                End If
                Me._BaseFormTemplate1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.BI_UnValidProjectNIDReasons.Add(Me)
                    Me._BaseFormTemplate = value.ID
                Else
                    Me._BaseFormTemplate = CType(Nothing,System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("BaseFormTemplate1")
            End If
        End Set
    End Property
    
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	Protected Overridable Sub SendPropertyChanging()
		' PropertyChangingEvent is the hidden delegate field behind the event, and it is Nothing
		' while there are no subscribers.
		If ((Me.PropertyChangingEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
	End Sub
	
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Me.PropertyChangedEvent Is Nothing)  _
					= false) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
	End Sub
	
	''' <summary>
	''' Called by _ProjectNIDUnValidLogs when a log is added. Pointing the log's reference at this
	''' object keeps its key column in line with this row's ID.
	''' </summary>
	Private Sub attach_ProjectNIDUnValidLogs(ByVal entity As ProjectNIDUnValidLog)
		Me.SendPropertyChanging
		entity.BI_UnValidProjectNIDReason1 = Me
	End Sub
	
	''' <summary>
	''' Called when a log is removed from the set. It clears the log's reference so the log no
	''' longer points at this row.
	''' </summary>
	Private Sub detach_ProjectNIDUnValidLogs(ByVal entity As ProjectNIDUnValidLog)
		Me.SendPropertyChanging
		entity.BI_UnValidProjectNIDReason1 = Nothing
	End Sub
	
	Private Sub attach_ProjectNIDs(ByVal entity As ProjectNID)
		Me.SendPropertyChanging
		entity.BI_UnValidProjectNIDReason1 = Me
	End Sub
	
	Private Sub detach_ProjectNIDs(ByVal entity As ProjectNID)
		Me.SendPropertyChanging
		entity.BI_UnValidProjectNIDReason1 = Nothing
	End Sub
End Class
