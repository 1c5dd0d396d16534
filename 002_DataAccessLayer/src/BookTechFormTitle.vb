' Maps one row of the dbo.BookTechFormTitle table as a LINQ to SQL entity, with plain columns,
' nullable foreign-key columns, object references to five parent entities and a collection of
' child BookTechForm rows. Every setter raises PropertyChanging before it writes a field and
' PropertyChanged after, and only when the value really differs, so a DataContext can capture
' original values for change tracking. Each foreign-key column is paired with an EntityRef field.
' The reference setter keeps the parent's BookTechFormTitles collection and the key column in
' step. Once a reference is loaded or assigned, the key setter refuses direct changes.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<Table(Name:="dbo.BookTechFormTitle")>  _
Public Class BookTechFormTitle
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared argument object with an empty property name serves every PropertyChanging event,
	''' so no allocation is made per change.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Filled by the database identity on insert and written back to the object because of
	''' AutoSync.OnInsert.
	''' </summary>
	Private _ID As Decimal
	
	''' <summary>
	''' Each nullable key field below holds the ID of its matching EntityRef partner. The reference
	''' setters write it directly, bypassing the key property's guard and events.
	''' </summary>
	Private _ProjectNID As System.Nullable(Of Decimal)
	
	Private _MW_MemberTask As System.Nullable(Of Short)
	
	''' <summary>
	''' Unlike the other keys, this column has no association in this class, so nothing constrains
	''' its value here.
	''' </summary>
	Private _MW_MemberCourse As System.Nullable(Of Short)
	
	Private _BaseBookTechTemplateGroup As System.Nullable(Of Decimal)
	
	Private _MemberCore As System.Nullable(Of Decimal)
	
	''' <summary>
	''' Kept as free text of up to 250 characters, not as a date type; no parsing or format check
	''' happens in this class.
	''' </summary>
	Private _FillOutDateTime As String
	
	Private _FormComment As String
	
	Private _MemberCoreForm As System.Nullable(Of Decimal)
	
	''' <summary>
	''' Child rows whose BookTechFormTitle column equals this ID.
	''' </summary>
	Private _BookTechForms As EntitySet(Of BookTechForm)
	
	Private _BaseBookTechTemplateGroup1 As EntityRef(Of BaseBookTechTemplateGroup)
	
	Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)
	
	Private _MemberCoreForm1 As EntityRef(Of MemberCoreForm)
	
	Private _ProjectNID1 As EntityRef(Of ProjectNID)
	
	Private _MemberCore1 As EntityRef(Of MemberCore)
	
	Public Sub New()
		MyBase.New
		' The attach and detach callbacks run whenever a BookTechForm enters or leaves the set,
		' keeping the form's back-reference pointing at this title.
		Me._BookTechForms = New EntitySet(Of BookTechForm)(AddressOf Me.attach_BookTechForms, AddressOf Me.detach_BookTechForms)
		' EntityRef is a structure; its default value means nothing is loaded or assigned, so
		' HasLoadedOrAssignedValue stays false until a setter or the DataContext fills it.
		Me._BaseBookTechTemplateGroup1 = CType(Nothing,EntityRef(Of BaseBookTechTemplateGroup))
		Me._MW_MemberTask1 = CType(Nothing,EntityRef(Of MW_MemberTask))
		Me._MemberCoreForm1 = CType(Nothing,EntityRef(Of MemberCoreForm))
		Me._ProjectNID1 = CType(Nothing,EntityRef(Of ProjectNID))
		Me._MemberCore1 = CType(Nothing,EntityRef(Of MemberCore))
	End Sub
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Decimal
		Get
			Return Me._ID
		End Get
		Set
			' Skipping equal values avoids spurious change notifications; the same test guards
			' every scalar setter.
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
			' Nullable Equals treats two Nothing values as equal, while Nothing against 5 differs
			' and goes on to raise events.
			If (Me._ProjectNID.Equals(value) = false) Then
				' After the ProjectNID1 reference is loaded or assigned, this key can change only
				' through that reference. Otherwise the column and the object could point at
				' different rows.
				If Me._ProjectNID1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._ProjectNID = value
				Me.SendPropertyChanged("ProjectNID")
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
				If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_MemberTask = value
				Me.SendPropertyChanged("MW_MemberTask")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
	Public Property MW_MemberCourse() As System.Nullable(Of Short)
		Get
			Return Me._MW_MemberCourse
		End Get
		Set
			' No guard exception here, since no reference shares this column.
			If (Me._MW_MemberCourse.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._MW_MemberCourse = value
				Me.SendPropertyChanged("MW_MemberCourse")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BaseBookTechTemplateGroup", DbType:="Decimal(36,0)")>  _
	Public Property BaseBookTechTemplateGroup() As System.Nullable(Of Decimal)
		Get
			Return Me._BaseBookTechTemplateGroup
		End Get
		Set
			If (Me._BaseBookTechTemplateGroup.Equals(value) = false) Then
				If Me._BaseBookTechTemplateGroup1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._BaseBookTechTemplateGroup = value
				Me.SendPropertyChanged("BaseBookTechTemplateGroup")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
	Public Property MemberCore() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCore
		End Get
		Set
			If (Me._MemberCore.Equals(value) = false) Then
				If Me._MemberCore1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MemberCore = value
				Me.SendPropertyChanged("MemberCore")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FillOutDateTime", DbType:="NVarChar(250)")>  _
	Public Property FillOutDateTime() As String
		Get
			Return Me._FillOutDateTime
		End Get
		Set
			' The shared String.Equals accepts Nothing on either side. Nothing and an empty string
			' count as different, so changing one to the other raises events.
			If (String.Equals(Me._FillOutDateTime, value) = false) Then
				Me.SendPropertyChanging
				Me._FillOutDateTime = value
				Me.SendPropertyChanged("FillOutDateTime")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FormComment", DbType:="NVarChar(MAX)")>  _
	Public Property FormComment() As String
		Get
			Return Me._FormComment
		End Get
		Set
			If (String.Equals(Me._FormComment, value) = false) Then
				Me.SendPropertyChanging
				Me._FormComment = value
				Me.SendPropertyChanged("FormComment")
			End If
			
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreForm", DbType:="Decimal(36,0)")>  _
	Public Property MemberCoreForm() As System.Nullable(Of Decimal)
		Get
			Return Me._MemberCoreForm
		End Get
		Set
			If (Me._MemberCoreForm.Equals(value) = false) Then
				If Me._MemberCoreForm1.HasLoadedOrAssignedValue Then
					Throw New ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MemberCoreForm = value
				Me.SendPropertyChanged("MemberCoreForm")
			End If
			
		End Set
	End Property
	
	''' <summary>
	''' One-to-many side: this ID is matched against each BookTechForm's BookTechFormTitle column.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BookTechFormTitle_BookTechForm", Storage:="_BookTechForms", ThisKey:="ID", OtherKey:="BookTechFormTitle")>  _
	Public Property BookTechForms() As EntitySet(Of BookTechForm)
		Get
			Return Me._BookTechForms
		End Get
		Set
			' Assign copies the given items into the existing set instead of replacing the field,
			' so the callbacks wired in the constructor stay in place.
			Me._BookTechForms.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BaseBookTechTemplateGroup_BookTechFormTitle", Storage:="_BaseBookTechTemplateGroup1", ThisKey:="BaseBookTechTemplateGroup", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property BaseBookTechTemplateGroup1() As BaseBookTechTemplateGroup
		Get
			Return Me._BaseBookTechTemplateGroup1.Entity
		End Get
		Set
			Dim previousValue As BaseBookTechTemplateGroup = Me._BaseBookTechTemplateGroup1.Entity
			' The OrElse branch lets Nothing be assigned to a reference that was never loaded. The
			' reference is then marked assigned and the key cleared, even though old and new
			' values are both Nothing.
			If ((Object.Equals(previousValue, value)=false)  _
						OrElse (Me._BaseBookTechTemplateGroup1.HasLoadedOrAssignedValue=false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					' The reference is cleared before the object leaves the old parent's
					' collection, so during that removal it no longer points at the old parent.
					Me._BaseBookTechTemplateGroup1.Entity = Nothing
					Call previousValue.BookTechFormTitles.Remove(Me)
				End If
				Me._BaseBookTechTemplateGroup1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					Call value.BookTechFormTitles.Add(Me)
					' Copies the parent's key into the column; for a parent whose ID is 12, the
					' column becomes 12 without passing through the guarded key setter.
					Me._BaseBookTechTemplateGroup = value.ID
				Else
					' Assigning Nothing also empties the key, so the column is saved as NULL.
					Me._BaseBookTechTemplateGroup = CType(Nothing,Decimal?)
				End If
				Me.SendPropertyChanged("BaseBookTechTemplateGroup1")
			End If
			
		End Set
	End Property
	
	''' <summary>
	''' Same two-sided update as BaseBookTechTemplateGroup1, but the key is a Short.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberTask_BookTechFormTitle", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_MemberTask1() As MW_MemberTask
		Get
			Return Me._MW_MemberTask1.Entity
		End Get
		Set
			Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
			If ((Object.Equals(previousValue, value)=false)  _
						OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue=false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MW_MemberTask1.Entity = Nothing
					Call previousValue.BookTechFormTitles.Remove(Me)
				End If
				Me._MW_MemberTask1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					Call value.BookTechFormTitles.Add(Me)
					Me._MW_MemberTask = value.ID
				Else
					Me._MW_MemberTask = CType(Nothing,Short?)
				End If
				Me.SendPropertyChanged("MW_MemberTask1")
			End If
			
		End Set
	End Property
	
	''' <summary>
	''' Same update pattern; the CASCADE delete rule is recorded only in the mapping metadata, not
	''' enforced by this setter.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreForm_BookTechFormTitle", Storage:="_MemberCoreForm1", ThisKey:="MemberCoreForm", OtherKey:="ID", IsForeignKey:=true, DeleteRule:="CASCADE")>  _
	Public Property MemberCoreForm1() As MemberCoreForm
		Get
			Return Me._MemberCoreForm1.Entity
		End Get
		Set
			Dim previousValue As MemberCoreForm = Me._MemberCoreForm1.Entity
			If ((Object.Equals(previousValue, value)=false)  _
						OrElse (Me._MemberCoreForm1.HasLoadedOrAssignedValue=false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MemberCoreForm1.Entity = Nothing
					Call previousValue.BookTechFormTitles.Remove(Me)
				End If
				Me._MemberCoreForm1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					Call value.BookTechFormTitles.Add(Me)
					Me._MemberCoreForm = value.ID
				Else
					Me._MemberCoreForm = CType(Nothing,Decimal?)
				End If
				Me.SendPropertyChanged("MemberCoreForm1")
			End If
			
		End Set
	End Property
	
	''' <summary>
	''' Same update pattern, keeping ProjectNID in step with the assigned project.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNID_BookTechFormTitle", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property ProjectNID1() As ProjectNID
		Get
			Return Me._ProjectNID1.Entity
		End Get
		Set
			Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
			If ((Object.Equals(previousValue, value)=false)  _
						OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue=false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._ProjectNID1.Entity = Nothing
					Call previousValue.BookTechFormTitles.Remove(Me)
				End If
				Me._ProjectNID1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					Call value.BookTechFormTitles.Add(Me)
					Me._ProjectNID = value.ID
				Else
					Me._ProjectNID = CType(Nothing,Decimal?)
				End If
				Me.SendPropertyChanged("ProjectNID1")
			End If
			
		End Set
	End Property
	
	''' <summary>
	''' Same update pattern, keeping MemberCore in step with the assigned member.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_BookTechFormTitle", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MemberCore1() As MemberCore
		Get
			Return Me._MemberCore1.Entity
		End Get
		Set
			Dim previousValue As MemberCore = Me._MemberCore1.Entity
			If ((Object.Equals(previousValue, value)=false)  _
						OrElse (Me._MemberCore1.HasLoadedOrAssignedValue=false)) Then
				Me.SendPropertyChanging
				If ((previousValue Is Nothing)  _
							= false) Then
					Me._MemberCore1.Entity = Nothing
					Call previousValue.BookTechFormTitles.Remove(Me)
				End If
				Me._MemberCore1.Entity = value
				If ((value Is Nothing)  _
							= false) Then
					Call value.BookTechFormTitles.Add(Me)
					Me._MemberCore = value.ID
				Else
					Me._MemberCore = CType(Nothing,Decimal?)
				End If
				Me.SendPropertyChanged("MemberCore1")
			End If
			
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Called before any field is written, so listeners see the object while it still holds its old
	''' values.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		' The event's backing field is Nothing when no handler is attached, in which case nothing
		' is raised.
		If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
		End If
		
	End Sub
	
	''' <summary>
	''' Reference setters pass the reference property's name, such as MemberCore1, not the name of
	''' the key column they also change.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
					= true) Then
			RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
		End If
		
	End Sub
	
	''' <summary>
	''' Runs when a form is added to BookTechForms. This title reports a change first, then the
	''' form's reference is pointed at this title.
	''' </summary>
	Private Sub attach_BookTechForms(ByVal entity As BookTechForm)
		Me.SendPropertyChanging
		entity.BookTechFormTitle1 = Me
	End Sub
	
	''' <summary>
	''' Runs when a form is removed. Its reference to this title is set to Nothing, leaving the form
	''' without a parent title.
	''' </summary>
	Private Sub detach_BookTechForms(ByVal entity As BookTechForm)
		Me.SendPropertyChanging
		entity.BookTechFormTitle1 = Nothing
	End Sub
End Class
