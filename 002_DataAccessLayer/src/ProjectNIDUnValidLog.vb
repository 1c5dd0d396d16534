' Maps each row of dbo.ProjectNIDUnValidLog to an object that LINQ to SQL can query, track and
' save. Four nullable foreign-key columns each pair with an EntityRef association, and the two
' sides are kept consistent. Setting an association copies the parent's ID into its key column and
' moves this row between the parents' ProjectNIDUnValidLogs collections. Setting a key column
' after its association is loaded or assigned throws. Every setter raises PropertyChanging before
' it writes and PropertyChanged after, so a change tracker can record the old value first.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
Imports System.ComponentModel

<Table(Name:="dbo.ProjectNIDUnValidLog")> _
Public Class ProjectNIDUnValidLog
    Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name serves every PropertyChanging event, so no
	''' arguments object is created per change and listeners cannot tell from it which property is
	''' changing.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = new PropertyChangingEventArgs(String.Empty)
	
	Private _ID As Decimal
	
	Private _ProjectNID As System.Nullable(Of Decimal)
	
	Private _ProjectMIDCopy As System.Nullable(Of Decimal)
	
	Private _BI_UnValidProjectNIDReason As System.Nullable(Of Integer)
	
	Private _ActionDateTime As String
	
	Private _ActionIP As String
	
	Private _UserComment As String
	
	Private _UserFullName As String
	
	Private _MemberCoreMassage As System.Nullable(Of Decimal)
	
	''' <summary>
	''' The EntityRef fields hold the related parent objects, and each one pairs with a key field
	''' above. A key field can be changed directly only while its EntityRef has neither loaded nor
	''' been given a value.
	''' </summary>
	Private _BI_UnValidProjectNIDReason1 As EntityRef(Of BI_UnValidProjectNIDReason)
	
	Private _MemberCoreMassage1 As EntityRef(Of MemberCoreMassage)
	
    Private _ProjectNIDCopy As EntityRef(Of ProjectNIDCopy)

    Private _ProjectNID1 As EntityRef(Of ProjectNID)
	
	''' <summary>
	''' EntityRef is a structure. Each New here starts with nothing loaded or assigned, so the key
	''' columns can be set freely until an association is touched.
	''' </summary>
	Public Sub New()
		        MyBase.New
        Me._BI_UnValidProjectNIDReason1 = New EntityRef(Of BI_UnValidProjectNIDReason)
        Me._MemberCoreMassage1 = New EntityRef(Of MemberCoreMassage)
        Me._ProjectNIDCopy = New EntityRef(Of ProjectNIDCopy)
        Me._ProjectNID1 = New EntityRef(Of ProjectNID)
    End Sub
	
	''' <summary>
	''' The database assigns the identity value, and AutoSync.OnInsert reads it back into _ID after
	''' the insert, so a new object holds 0 until then.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' If the value does not change, no events are raised, so the change tracker does not
			' record a modification.
			If ((Me._ID = value) _
						= false) Then
				Me.SendPropertyChanging
				Me._ID = value
				Me.SendPropertyChanged("ID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNID", DbType:="Decimal(36,0)")>  _
	Public Property ProjectNID() As System.Nullable(Of Decimal)
		Get
			Return Me._ProjectNID
		End Get
		Set
			' Nullable Equals treats two Nothing values as equal, so assigning Nothing to an
			' already empty key raises no events.
			If (Me._ProjectNID.Equals(value) = false) Then
				' Once ProjectNID1 has loaded or been assigned, the key has to change through that
				' association. For example, after assigning a ProjectNID whose ID is 7, setting
				' ProjectNID to 8 here throws instead of letting the key and the object disagree.
				If Me._ProjectNID1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._ProjectNID = value
				Me.SendPropertyChanged("ProjectNID")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectMIDCopy", DbType:="Decimal(36,0)")>  _
	Public Property ProjectMIDCopy() As System.Nullable(Of Decimal)
		Get
			Return Me._ProjectMIDCopy
		End Get
		Set
			If (Me._ProjectMIDCopy.Equals(value) = false) Then
				' This column's association is ProjectNIDCopy, not a property named after the
				' column.
				If Me._ProjectNIDCopy.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._ProjectMIDCopy = value
				Me.SendPropertyChanged("ProjectMIDCopy")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_UnValidProjectNIDReason", DbType:="Int")>  _
	Public Property BI_UnValidProjectNIDReason() As System.Nullable(Of Integer)
		Get
			Return Me._BI_UnValidProjectNIDReason
		End Get
		Set
			If (Me._BI_UnValidProjectNIDReason.Equals(value) = false) Then
				If Me._BI_UnValidProjectNIDReason1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._BI_UnValidProjectNIDReason = value
				Me.SendPropertyChanged("BI_UnValidProjectNIDReason")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ActionDateTime", DbType:="NVarChar(250)")>  _
	Public Property ActionDateTime() As String
		Get
			Return Me._ActionDateTime
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side and compares
			' case-sensitively, so changing "a" to "A" counts as a change.
			If (String.Equals(Me._ActionDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._ActionDateTime = value
				Me.SendPropertyChanged("ActionDateTime")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ActionIP", DbType:="NVarChar(250)")>  _
	Public Property ActionIP() As String
		Get
			Return Me._ActionIP
		End Get
		Set
			If (String.Equals(Me._ActionIP, value) = false) Then
				Me.SendPropertyChanging
				Me._ActionIP = value
				Me.SendPropertyChanged("ActionIP")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserComment", DbType:="NVarChar(2500)")>  _
	Public Property UserComment() As String
		Get
			Return Me._UserComment
		End Get
		Set
			If (String.Equals(Me._UserComment, value) = false) Then
				Me.SendPropertyChanging
				Me._UserComment = value
				Me.SendPropertyChanged("UserComment")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserFullName", DbType:="NVarChar(250)")>  _
	Public Property UserFullName() As String
		Get
			Return Me._UserFullName
		End Get
		Set
			If (String.Equals(Me._UserFullName, value) = false) Then
				Me.SendPropertyChanging
				Me._UserFullName = value
				Me.SendPropertyChanged("UserFullName")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreMassage", DbType:="Decimal(36,0)")>  _
	Public Property MemberCoreMassage() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCoreMassage
		End Get
		Set
			If (Me._MemberCoreMassage.Equals(value) = false) Then
				If Me._MemberCoreMassage1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException()
				End If
				Me.SendPropertyChanging
				Me._MemberCoreMassage = value
				Me.SendPropertyChanged("MemberCoreMassage")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_UnValidProjectNIDReason_ProjectNIDUnValidLog", Storage:="_BI_UnValidProjectNIDReason1", ThisKey:="BI_UnValidProjectNIDReason", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BI_UnValidProjectNIDReason1() As BI_UnValidProjectNIDReason
		Get
			Return Me._BI_UnValidProjectNIDReason1.Entity
		End Get
		Set
			Dim previousValue As BI_UnValidProjectNIDReason = Me._BI_UnValidProjectNIDReason1.Entity
			' The second condition lets an assignment run even when it matches the current entity,
			' if the reference has never been loaded or assigned. For example, assigning Nothing
			' to a fresh object still marks the reference as assigned and raises the events.
			If Not Object.Equals(previousValue, value) OrElse Not Me._BI_UnValidProjectNIDReason1.HasLoadedOrAssignedValue Then
				Me.SendPropertyChanging
				' The reference is cleared before this row is removed from the old parent's
				' collection, so it is already empty while that collection changes.
				If ((previousValue Is Nothing) = false) Then
					Me._BI_UnValidProjectNIDReason1.Entity = Nothing
					previousValue.ProjectNIDUnValidLogs.Remove(Me)
				End If
				Me._BI_UnValidProjectNIDReason1.Entity = value
				If ((value Is Nothing) = false) Then
					value.ProjectNIDUnValidLogs.Add(Me)
					' The key is written to the backing field, not through the
					' BI_UnValidProjectNIDReason property. The reference now holds a value, so
					' that property's check would throw. No separate change event is raised for
					' the key column.
					Me._BI_UnValidProjectNIDReason = value.ID
				Else
					' Clearing the association also clears the key column, so the row is saved
					' with a null reason.
					Me._BI_UnValidProjectNIDReason = CType(Nothing, System.Nullable(Of Integer))
				End If
				Me.SendPropertyChanged("BI_UnValidProjectNIDReason1")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreMassage_ProjectNIDUnValidLog", Storage:="_MemberCoreMassage1", ThisKey:="MemberCoreMassage", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCoreMassage1() As MemberCoreMassage
		Get
			Return Me._MemberCoreMassage1.Entity
		End Get
		Set
			Dim previousValue As MemberCoreMassage = Me._MemberCoreMassage1.Entity
			' Same steps as BI_UnValidProjectNIDReason1, with the key kept in _MemberCoreMassage.
			' For example, assigning a MemberCoreMassage with ID 12 sets _MemberCoreMassage to 12
			' and adds this row to that object's ProjectNIDUnValidLogs.
			If Not Object.Equals(previousValue, value) OrElse Not Me._MemberCoreMassage1.HasLoadedOrAssignedValue Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing) = false) Then
					Me._MemberCoreMassage1.Entity = Nothing
					previousValue.ProjectNIDUnValidLogs.Remove(Me)
				End If
				Me._MemberCoreMassage1.Entity = value
				If ((value Is Nothing) = false) Then
					value.ProjectNIDUnValidLogs.Add(Me)
					Me._MemberCoreMassage = value.ID
				Else
					Me._MemberCoreMassage = CType(Nothing, System.Nullable(Of Decimal))
				End If
				Me.SendPropertyChanged("MemberCoreMassage1")
			End If
		End Set
	End Property
	
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_ProjectNIDUnValidLog", Storage:="_ProjectNIDCopy", ThisKey:="ProjectMIDCopy", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property ProjectNIDCopy() As ProjectNIDCopy
        Get
            Return Me._ProjectNIDCopy.Entity
        End Get
        Set(value As ProjectNIDCopy)
            Dim previousValue As ProjectNIDCopy = Me._ProjectNIDCopy.Entity
            If Not Object.Equals(previousValue, value) OrElse Not Me._ProjectNIDCopy.HasLoadedOrAssignedValue Then
                Me.SendPropertyChanging()
                If Not (previousValue Is Nothing) Then
                    Me._ProjectNIDCopy.Entity = Nothing
                    previousValue.ProjectNIDUnValidLogs.Remove(Me)
                End If
                Me._ProjectNIDCopy.Entity = value
                If Not (value Is Nothing) Then
                    value.ProjectNIDUnValidLogs.Add(Me)
                    ' The association's key is the ProjectMIDCopy column, as its ThisKey names it,
                    ' so the new parent's ID goes into _ProjectMIDCopy.
                    Me._ProjectMIDCopy = value.ID
                Else
                    Me._ProjectMIDCopy = CType(Nothing, System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("ProjectNIDCopy")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNID_ProjectNIDUnValidLog", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property ProjectNID1() As ProjectNID
        Get
            Return Me._ProjectNID1.Entity
        End Get
        Set(value As ProjectNID)
            Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
            ' Same steps as the other associations. Moving this row from one ProjectNID to another
            ' removes it from the first one's ProjectNIDUnValidLogs, adds it to the second's, and
            ' copies the second one's ID into _ProjectNID.
            If Not Object.Equals(previousValue, value) OrElse Not Me._ProjectNID1.HasLoadedOrAssignedValue Then
                Me.SendPropertyChanging()
                If Not (previousValue Is Nothing) Then
                    Me._ProjectNID1.Entity = Nothing
                    previousValue.ProjectNIDUnValidLogs.Remove(Me)
                End If
                Me._ProjectNID1.Entity = value
                If Not (value Is Nothing) Then
                    value.ProjectNIDUnValidLogs.Add(Me)
                    Me._ProjectNID = value.ID
                Else
                    Me._ProjectNID = CType(Nothing, System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("ProjectNID1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Called before a field is overwritten, so a listener can still read the old value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Called after the write, with the name of the public property that changed. Association
    ''' setters pass the association's name, not the key column's.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class
