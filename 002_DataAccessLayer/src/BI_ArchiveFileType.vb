' Maps one row of the dbo.BI_ArchiveFileType table to an object for LINQ to SQL, exposing its
' columns, four parent lookup references and nine child collections. Every property setter
' compares the new value first, then raises PropertyChanging before writing and PropertyChanged
' after, so the DataContext is told about each real edit. Each parent reference is paired with a
' nullable Short key column, and the reference setter keeps both in step. Once a reference has
' been loaded or assigned, the raw key can no longer be changed directly. Child collections call
' back into attach/detach handlers that point each child's reference at this row or clear it.
Option Strict On
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


''' <summary>
''' The table mapping plus the two notification interfaces let change tracking hear about edits
''' before and after they happen.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_ArchiveFileType")>  _
Public Class BI_ArchiveFileType
	Implements INotifyPropertyChanging, INotifyPropertyChanged
	
	''' <summary>
	''' One shared instance with an empty property name is reused for every PropertyChanging raise,
	''' so listeners learn only that some property of this row is about to change, not which one.
	''' </summary>
	Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
	''' <summary>
	''' Backing field for the identity primary key; it is filled from the database on insert, not
	''' chosen by callers.
	''' </summary>
	Private _ID As Short
	
	Private _Description As String
	
	''' <summary>
	''' Raw foreign key value, paired with _MW_FilesType1 below; the reference setter writes this
	''' field directly so the two agree.
	''' </summary>
	Private _MW_FilesType As System.Nullable(Of Short)
	
	Private _EntityCode As String
	
	''' <summary>
	''' Plain nullable integer column with no association, so its setter has no foreign key guard.
	''' </summary>
	Private _Modifier As System.Nullable(Of Integer)
	
	''' <summary>
	''' Kept as text in an NChar(10) column, so values shorter than ten characters come back
	''' space-padded from SQL Server.
	''' </summary>
	Private _ModifiedDate As String
	
	Private _Creator As System.Nullable(Of Integer)
	
	Private _CreatedDate As String
	
	''' <summary>
	''' Raw key paired with _MW_FileGroupType1.
	''' </summary>
	Private _MW_FileGroupType As System.Nullable(Of Short)
	
	''' <summary>
	''' Raw key paired with _MW_SubSystemFile1.
	''' </summary>
	Private _MW_SubSystemFile As System.Nullable(Of Short)
	
	Private _Exp As String
	
	''' <summary>
	''' Raw key paired with _MW_BaseGroupProjectType1.
	''' </summary>
	Private _MW_BaseGroupProjectType As System.Nullable(Of Short)
	
	''' <summary>
	''' Child collections on the one-to-many side, each created in the constructor with its own
	''' attach/detach callbacks.
	''' </summary>
	Private _MemberProfileFiles As EntitySet(Of MemberProfileFile)
	
	Private _SendMemberCoreInformationDocs As EntitySet(Of SendMemberCoreInformationDoc)
	
	Private _ElectricRequestFiles As EntitySet(Of ElectricRequestFile)
	
	Private _OwnerPlanProjectFiles As EntitySet(Of OwnerPlanProjectFile)
	
	Private _MemberCoreFiles As EntitySet(Of MemberCoreFile)
	
	Private _MemberCoreFileHistories As EntitySet(Of MemberCoreFileHistory)
	
	Private _OwnerProjectFileTemplates As EntitySet(Of OwnerProjectFileTemplate)
	
	Private _OwnerProjectFiles As EntitySet(Of OwnerProjectFile)
	
	Private _OwnerProjectDraftSettings As EntitySet(Of OwnerProjectDraftSetting)
	
	''' <summary>
	''' Parent references on the many-to-one side; until loaded or assigned,
	''' HasLoadedOrAssignedValue is False and the matching raw key may still be set freely.
	''' </summary>
	Private _MW_BaseGroupProjectType1 As EntityRef(Of MW_BaseGroupProjectType)
	
	Private _MW_FileGroupType1 As EntityRef(Of MW_FileGroupType)
	
	Private _MW_FilesType1 As EntityRef(Of MW_FilesType)
	
	Private _MW_SubSystemFile1 As EntityRef(Of MW_SubSystemFile)
	
	''' <summary>
	''' Each EntitySet is built with this row's attach/detach handlers, so adding or removing a
	''' child also rewires that child's back reference. The EntityRefs start as empty default
	''' structures.
	''' </summary>
	Public Sub New()
		MyBase.New
		Me._MemberProfileFiles = New EntitySet(Of MemberProfileFile)(AddressOf Me.attach_MemberProfileFiles, AddressOf Me.detach_MemberProfileFiles)
		Me._SendMemberCoreInformationDocs = New EntitySet(Of SendMemberCoreInformationDoc)(AddressOf Me.attach_SendMemberCoreInformationDocs, AddressOf Me.detach_SendMemberCoreInformationDocs)
		Me._ElectricRequestFiles = New EntitySet(Of ElectricRequestFile)(AddressOf Me.attach_ElectricRequestFiles, AddressOf Me.detach_ElectricRequestFiles)
		Me._OwnerPlanProjectFiles = New EntitySet(Of OwnerPlanProjectFile)(AddressOf Me.attach_OwnerPlanProjectFiles, AddressOf Me.detach_OwnerPlanProjectFiles)
		Me._MemberCoreFiles = New EntitySet(Of MemberCoreFile)(AddressOf Me.attach_MemberCoreFiles, AddressOf Me.detach_MemberCoreFiles)
		Me._MemberCoreFileHistories = New EntitySet(Of MemberCoreFileHistory)(AddressOf Me.attach_MemberCoreFileHistories, AddressOf Me.detach_MemberCoreFileHistories)
		Me._OwnerProjectFileTemplates = New EntitySet(Of OwnerProjectFileTemplate)(AddressOf Me.attach_OwnerProjectFileTemplates, AddressOf Me.detach_OwnerProjectFileTemplates)
		Me._OwnerProjectFiles = New EntitySet(Of OwnerProjectFile)(AddressOf Me.attach_OwnerProjectFiles, AddressOf Me.detach_OwnerProjectFiles)
		Me._OwnerProjectDraftSettings = New EntitySet(Of OwnerProjectDraftSetting)(AddressOf Me.attach_OwnerProjectDraftSettings, AddressOf Me.detach_OwnerProjectDraftSettings)
		Me._MW_BaseGroupProjectType1 = CType(Nothing,EntityRef(Of MW_BaseGroupProjectType))
		Me._MW_FileGroupType1 = CType(Nothing,EntityRef(Of MW_FileGroupType))
		Me._MW_FilesType1 = CType(Nothing,EntityRef(Of MW_FilesType))
		Me._MW_SubSystemFile1 = CType(Nothing,EntityRef(Of MW_SubSystemFile))
	End Sub
	
	''' <summary>
	''' AutoSync.OnInsert reads the identity value back after the row is inserted, so ID is only
	''' meaningful after a successful submit.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="SmallInt NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
	Public Property ID() As Short
		Get
			Return Me._ID
		End Get
		Set
			' Assigning the current value is a no-op and raises no events; any other value
			' notifies both before and after the write.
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
			' The shared String.Equals accepts Nothing on either side; Nothing and an empty string
			' count as different, so switching between them raises events.
			If (String.Equals(Me._Description, value) = false) Then
				Me.SendPropertyChanging
				Me._Description = value
				Me.SendPropertyChanged("Description")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_FilesType", DbType:="SmallInt")>  _
	Public Property MW_FilesType() As System.Nullable(Of Short)
		Get
			Return Me._MW_FilesType
		End Get
		Set
			' Nullable equality treats two Nothing values as equal and compares numbers by value,
			' so setting 5 over 5 does nothing.
			If (Me._MW_FilesType.Equals(value) = false) Then
				' After MW_FilesType1 has been loaded or assigned, changing the raw key here
				' throws ForeignKeyReferenceAlreadyHasValueException. From then on the parent has
				' to be changed through MW_FilesType1, which updates this key itself.
				If Me._MW_FilesType1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_FilesType = value
				Me.SendPropertyChanged("MW_FilesType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EntityCode", DbType:="NVarChar(250)")>  _
	Public Property EntityCode() As String
		Get
			Return Me._EntityCode
		End Get
		Set
			If (String.Equals(Me._EntityCode, value) = false) Then
				Me.SendPropertyChanging
				Me._EntityCode = value
				Me.SendPropertyChanged("EntityCode")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
	Public Property Modifier() As System.Nullable(Of Integer)
		Get
			Return Me._Modifier
		End Get
		Set
			' No guard here, because Modifier has no mapped association.
			If (Me._Modifier.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Modifier = value
				Me.SendPropertyChanged("Modifier")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Text column of fixed width ten; see the note on the backing field about padding.
	''' </summary>
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
	Public Property ModifiedDate() As String
		Get
			Return Me._ModifiedDate
		End Get
		Set
			If (String.Equals(Me._ModifiedDate, value) = false) Then
				Me.SendPropertyChanging
				Me._ModifiedDate = value
				Me.SendPropertyChanged("ModifiedDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
	Public Property Creator() As System.Nullable(Of Integer)
		Get
			Return Me._Creator
		End Get
		Set
			If (Me._Creator.Equals(value) = false) Then
				Me.SendPropertyChanging
				Me._Creator = value
				Me.SendPropertyChanged("Creator")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
	Public Property CreatedDate() As String
		Get
			Return Me._CreatedDate
		End Get
		Set
			If (String.Equals(Me._CreatedDate, value) = false) Then
				Me.SendPropertyChanging
				Me._CreatedDate = value
				Me.SendPropertyChanged("CreatedDate")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_FileGroupType", DbType:="SmallInt")>  _
	Public Property MW_FileGroupType() As System.Nullable(Of Short)
		Get
			Return Me._MW_FileGroupType
		End Get
		Set
			If (Me._MW_FileGroupType.Equals(value) = false) Then
				' Same rule as MW_FilesType: once MW_FileGroupType1 is loaded or assigned, the key
				' is read-only through this setter.
				If Me._MW_FileGroupType1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_FileGroupType = value
				Me.SendPropertyChanged("MW_FileGroupType")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_SubSystemFile", DbType:="SmallInt")>  _
	Public Property MW_SubSystemFile() As System.Nullable(Of Short)
		Get
			Return Me._MW_SubSystemFile
		End Get
		Set
			If (Me._MW_SubSystemFile.Equals(value) = false) Then
				' Same foreign key guard, tied to MW_SubSystemFile1.
				If Me._MW_SubSystemFile1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_SubSystemFile = value
				Me.SendPropertyChanged("MW_SubSystemFile")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Exp", DbType:="NVarChar(250)")>  _
	Public Property Exp() As String
		Get
			Return Me._Exp
		End Get
		Set
			If (String.Equals(Me._Exp, value) = false) Then
				Me.SendPropertyChanging
				Me._Exp = value
				Me.SendPropertyChanged("Exp")
			End If
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_BaseGroupProjectType", DbType:="SmallInt")>  _
	Public Property MW_BaseGroupProjectType() As System.Nullable(Of Short)
		Get
			Return Me._MW_BaseGroupProjectType
		End Get
		Set
			If (Me._MW_BaseGroupProjectType.Equals(value) = false) Then
				' Same foreign key guard, tied to MW_BaseGroupProjectType1.
				If Me._MW_BaseGroupProjectType1.HasLoadedOrAssignedValue Then
					Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
				End If
				Me.SendPropertyChanging
				Me._MW_BaseGroupProjectType = value
				Me.SendPropertyChanged("MW_BaseGroupProjectType")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Holds the MemberProfileFile rows whose BI_ArchiveFileType column equals this row's ID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ArchiveFileType_MemberProfileFile", Storage:="_MemberProfileFiles", ThisKey:="ID", OtherKey:="BI_ArchiveFileType")>  _
	Public Property MemberProfileFiles() As EntitySet(Of MemberProfileFile)
		Get
			Return Me._MemberProfileFiles
		End Get
		Set
			' Assign replaces the contents of the existing set instead of swapping the set object,
			' so the callbacks wired in the constructor stay in effect.
			Me._MemberProfileFiles.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ArchiveFileType_SendMemberCoreInformationDoc", Storage:="_SendMemberCoreInformationDocs", ThisKey:="ID", OtherKey:="BI_ArchiveFileType")>  _
	Public Property SendMemberCoreInformationDocs() As EntitySet(Of SendMemberCoreInformationDoc)
		Get
			Return Me._SendMemberCoreInformationDocs
		End Get
		Set
			Me._SendMemberCoreInformationDocs.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Unlike the other collections, the child key column here is BI_ArchiveFile, and the
	''' attach/detach handlers use the child's BI_ArchiveFileType property.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ArchiveFileType_ElectricRequestFile", Storage:="_ElectricRequestFiles", ThisKey:="ID", OtherKey:="BI_ArchiveFile")>  _
	Public Property ElectricRequestFiles() As EntitySet(Of ElectricRequestFile)
		Get
			Return Me._ElectricRequestFiles
		End Get
		Set
			Me._ElectricRequestFiles.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ArchiveFileType_OwnerPlanProjectFile", Storage:="_OwnerPlanProjectFiles", ThisKey:="ID", OtherKey:="BI_ArchiveFileType")>  _
	Public Property OwnerPlanProjectFiles() As EntitySet(Of OwnerPlanProjectFile)
		Get
			Return Me._OwnerPlanProjectFiles
		End Get
		Set
			Me._OwnerPlanProjectFiles.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ArchiveFileType_MemberCoreFile", Storage:="_MemberCoreFiles", ThisKey:="ID", OtherKey:="BI_ArchiveFileType")>  _
	Public Property MemberCoreFiles() As EntitySet(Of MemberCoreFile)
		Get
			Return Me._MemberCoreFiles
		End Get
		Set
			Me._MemberCoreFiles.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ArchiveFileType_MemberCoreFileHistory", Storage:="_MemberCoreFileHistories", ThisKey:="ID", OtherKey:="BI_ArchiveFileType")>  _
	Public Property MemberCoreFileHistories() As EntitySet(Of MemberCoreFileHistory)
		Get
			Return Me._MemberCoreFileHistories
		End Get
		Set
			Me._MemberCoreFileHistories.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ArchiveFileType_OwnerProjectFileTemplate", Storage:="_OwnerProjectFileTemplates", ThisKey:="ID", OtherKey:="BI_ArchiveFileType")>  _
	Public Property OwnerProjectFileTemplates() As EntitySet(Of OwnerProjectFileTemplate)
		Get
			Return Me._OwnerProjectFileTemplates
		End Get
		Set
			Me._OwnerProjectFileTemplates.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ArchiveFileType_OwnerProjectFile", Storage:="_OwnerProjectFiles", ThisKey:="ID", OtherKey:="BI_ArchiveFileType")>  _
	Public Property OwnerProjectFiles() As EntitySet(Of OwnerProjectFile)
		Get
			Return Me._OwnerProjectFiles
		End Get
		Set
			Me._OwnerProjectFiles.Assign(value)
		End Set
	End Property
	
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ArchiveFileType_OwnerProjectDraftSetting", Storage:="_OwnerProjectDraftSettings", ThisKey:="ID", OtherKey:="BI_ArchiveFileType")>  _
	Public Property OwnerProjectDraftSettings() As EntitySet(Of OwnerProjectDraftSetting)
		Get
			Return Me._OwnerProjectDraftSettings
		End Get
		Set
			Me._OwnerProjectDraftSettings.Assign(value)
		End Set
	End Property
	
	''' <summary>
	''' Many-to-one link whose local key is the MW_BaseGroupProjectType column, matched against the
	''' parent's ID.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_BaseGroupProjectType_BI_ArchiveFileType", Storage:="_MW_BaseGroupProjectType1", ThisKey:="MW_BaseGroupProjectType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_BaseGroupProjectType1() As MW_BaseGroupProjectType
		Get
			Return Me._MW_BaseGroupProjectType1.Entity
		End Get
		Set
			Dim previousValue As MW_BaseGroupProjectType = Me._MW_BaseGroupProjectType1.Entity
			' Proceeds when the entity differs, or when the reference was never loaded or
			' assigned, so even assigning Nothing to an untouched reference is recorded and clears
			' the key.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_BaseGroupProjectType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				' The old link is cleared before leaving the old parent's collection. If that
				' removal calls back into this setter with Nothing, the reference is already
				' Nothing and assigned, so the guard above stops the recursion.
				If (Not (previousValue) Is Nothing) Then
					Me._MW_BaseGroupProjectType1.Entity = Nothing
					previousValue.BI_ArchiveFileTypes.Remove(Me)
				End If
				' The new parent gets this row in its collection, then its ID is copied into the
				' backing field. For a parent with ID 7, _MW_BaseGroupProjectType becomes 7. The
				' field is written directly because the scalar setter would now throw.
				Me._MW_BaseGroupProjectType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.BI_ArchiveFileTypes.Add(Me)
					Me._MW_BaseGroupProjectType = value.ID
				Else
					' Clearing the reference also nulls the key, so the row is saved with no
					' parent.
					Me._MW_BaseGroupProjectType = CType(Nothing,Nullable(Of Short))
				End If
				' Only the reference name is reported, even though the key column changed too.
				Me.SendPropertyChanged("MW_BaseGroupProjectType1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same pattern as MW_BaseGroupProjectType1, keyed on MW_FileGroupType.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_FileGroupType_BI_ArchiveFileType", Storage:="_MW_FileGroupType1", ThisKey:="MW_FileGroupType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_FileGroupType1() As MW_FileGroupType
		Get
			Return Me._MW_FileGroupType1.Entity
		End Get
		Set
			Dim previousValue As MW_FileGroupType = Me._MW_FileGroupType1.Entity
			' Runs for a different entity or an untouched reference, as above.
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_FileGroupType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_FileGroupType1.Entity = Nothing
					previousValue.BI_ArchiveFileTypes.Remove(Me)
				End If
				' The new parent's ID is copied into _MW_FileGroupType, or the key is nulled when
				' value is Nothing.
				Me._MW_FileGroupType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.BI_ArchiveFileTypes.Add(Me)
					Me._MW_FileGroupType = value.ID
				Else
					Me._MW_FileGroupType = CType(Nothing,Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_FileGroupType1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same pattern, keyed on MW_FilesType.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_FilesType_BI_ArchiveFileType", Storage:="_MW_FilesType1", ThisKey:="MW_FilesType", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_FilesType1() As MW_FilesType
		Get
			Return Me._MW_FilesType1.Entity
		End Get
		Set
			Dim previousValue As MW_FilesType = Me._MW_FilesType1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_FilesType1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_FilesType1.Entity = Nothing
					previousValue.BI_ArchiveFileTypes.Remove(Me)
				End If
				' Links the new parent and copies its ID into _MW_FilesType, bypassing the guarded
				' scalar setter.
				Me._MW_FilesType1.Entity = value
				If (Not (value) Is Nothing) Then
					value.BI_ArchiveFileTypes.Add(Me)
					Me._MW_FilesType = value.ID
				Else
					Me._MW_FilesType = CType(Nothing,Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_FilesType1")
			End If
		End Set
	End Property
	
	''' <summary>
	''' Same pattern, keyed on MW_SubSystemFile.
	''' </summary>
	<Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_SubSystemFile_BI_ArchiveFileType", Storage:="_MW_SubSystemFile1", ThisKey:="MW_SubSystemFile", OtherKey:="ID", IsForeignKey:=true)>  _
	Public Property MW_SubSystemFile1() As MW_SubSystemFile
		Get
			Return Me._MW_SubSystemFile1.Entity
		End Get
		Set
			Dim previousValue As MW_SubSystemFile = Me._MW_SubSystemFile1.Entity
			If ((Object.Equals(previousValue, value) = false)  _
						OrElse (Me._MW_SubSystemFile1.HasLoadedOrAssignedValue = false)) Then
				Me.SendPropertyChanging
				If (Not (previousValue) Is Nothing) Then
					Me._MW_SubSystemFile1.Entity = Nothing
					previousValue.BI_ArchiveFileTypes.Remove(Me)
				End If
				' Links the new parent and copies its ID into _MW_SubSystemFile, or nulls it for
				' Nothing.
				Me._MW_SubSystemFile1.Entity = value
				If (Not (value) Is Nothing) Then
					value.BI_ArchiveFileTypes.Add(Me)
					Me._MW_SubSystemFile = value.ID
				Else
					Me._MW_SubSystemFile = CType(Nothing,Nullable(Of Short))
				End If
				Me.SendPropertyChanged("MW_SubSystemFile1")
			End If
		End Set
	End Property
	
	Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
	
	Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Called before every mutation, including child attach/detach, and always with the shared
	''' nameless event args.
	''' </summary>
	Protected Overridable Sub SendPropertyChanging()
		RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
	End Sub
	
	''' <summary>
	''' Unlike the changing event, a new args object is built on each call so it carries the
	''' property name.
	''' </summary>
	Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
		RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
	End Sub
	
	''' <summary>
	''' Runs when a child is added to MemberProfileFiles. It notifies for this row, then points the
	''' child's reference at this row so the child side matches the collection.
	''' </summary>
	Private Sub attach_MemberProfileFiles(ByVal entity As MemberProfileFile)
		Me.SendPropertyChanging
		entity.BI_ArchiveFileType1 = Me
	End Sub
	
	''' <summary>
	''' Runs on removal from MemberProfileFiles and clears the child's reference rather than
	''' deleting the child.
	''' </summary>
	Private Sub detach_MemberProfileFiles(ByVal entity As MemberProfileFile)
		Me.SendPropertyChanging
		entity.BI_ArchiveFileType1 = Nothing
	End Sub
	
	''' <summary>
	''' Attach callback for SendMemberCoreInformationDocs, with the same notify-then-link order.
	''' </summary>
	Private Sub attach_SendMemberCoreInformationDocs(ByVal entity As SendMemberCoreInformationDoc)
		Me.SendPropertyChanging
		entity.BI_ArchiveFileType1 = Me
	End Sub
	
	''' <summary>
	''' Detach callback that clears the child's BI_ArchiveFileType1 reference.
	''' </summary>
	Private Sub detach_SendMemberCoreInformationDocs(ByVal entity As SendMemberCoreInformationDoc)
		Me.SendPropertyChanging
		entity.BI_ArchiveFileType1 = Nothing
	End Sub
	
	''' <summary>
	''' Uses the child's BI_ArchiveFileType property, matching the association's different key
	''' naming.
	''' </summary>
	Private Sub attach_ElectricRequestFiles(ByVal entity As ElectricRequestFile)
		Me.SendPropertyChanging
		entity.BI_ArchiveFileType = Me
	End Sub
	
	''' <summary>
	''' Clears ElectricRequestFile.BI_ArchiveFileType on removal from the collection.
	''' </summary>
	Private Sub detach_ElectricRequestFiles(ByVal entity As ElectricRequestFile)
		Me.SendPropertyChanging
		entity.BI_ArchiveFileType = Nothing
	End Sub
	
	''' <summary>
	''' Attach callback for OwnerPlanProjectFiles.
	''' </summary>
	Private Sub attach_OwnerPlanProjectFiles(ByVal entity As OwnerPlanProjectFile)
		Me.SendPropertyChanging
		entity.BI_ArchiveFileType1 = Me
	End Sub
	
	''' <summary>
	''' Detach callback for OwnerPlanProjectFiles.
	''' </summary>
	Private Sub detach_OwnerPlanProjectFiles(ByVal entity As OwnerPlanProjectFile)
		Me.SendPropertyChanging
		entity.BI_ArchiveFileType1 = Nothing
	End Sub
	
	''' <summary>
	''' Attach callback for MemberCoreFiles.
	''' </summary>
	Private Sub attach_MemberCoreFiles(ByVal entity As MemberCoreFile)
		Me.SendPropertyChanging
		entity.BI_ArchiveFileType1 = Me
	End Sub
	
	''' <summary>
	''' Detach callback for MemberCoreFiles.
	''' </summary>
	Private Sub detach_MemberCoreFiles(ByVal entity As MemberCoreFile)
		Me.SendPropertyChanging
		entity.BI_ArchiveFileType1 = Nothing
	End Sub
	
	''' <summary>
	''' Attach callback for MemberCoreFileHistories.
	''' </summary>
	Private Sub attach_MemberCoreFileHistories(ByVal entity As MemberCoreFileHistory)
		Me.SendPropertyChanging
		entity.BI_ArchiveFileType1 = Me
	End Sub
	
	''' <summary>
	''' Detach callback for MemberCoreFileHistories.
	''' </summary>
	Private Sub detach_MemberCoreFileHistories(ByVal entity As MemberCoreFileHistory)
		Me.SendPropertyChanging
		entity.BI_ArchiveFileType1 = Nothing
	End Sub
	
	''' <summary>
	''' Attach callback for OwnerProjectFileTemplates.
	''' </summary>
	Private Sub attach_OwnerProjectFileTemplates(ByVal entity As OwnerProjectFileTemplate)
		Me.SendPropertyChanging
		entity.BI_ArchiveFileType1 = Me
	End Sub
	
	''' <summary>
	''' Detach callback for OwnerProjectFileTemplates.
	''' </summary>
	Private Sub detach_OwnerProjectFileTemplates(ByVal entity As OwnerProjectFileTemplate)
		Me.SendPropertyChanging
		entity.BI_ArchiveFileType1 = Nothing
	End Sub
	
	''' <summary>
	''' Attach callback for OwnerProjectFiles.
	''' </summary>
	Private Sub attach_OwnerProjectFiles(ByVal entity As OwnerProjectFile)
		Me.SendPropertyChanging
		entity.BI_ArchiveFileType1 = Me
	End Sub
	
	''' <summary>
	''' Detach callback for OwnerProjectFiles.
	''' </summary>
	Private Sub detach_OwnerProjectFiles(ByVal entity As OwnerProjectFile)
		Me.SendPropertyChanging
		entity.BI_ArchiveFileType1 = Nothing
	End Sub
	
	''' <summary>
	''' Attach callback for OwnerProjectDraftSettings, the last of the nine collections wired in the
	''' constructor.
	''' </summary>
	Private Sub attach_OwnerProjectDraftSettings(ByVal entity As OwnerProjectDraftSetting)
		Me.SendPropertyChanging
		entity.BI_ArchiveFileType1 = Me
	End Sub
	
	''' <summary>
	''' Detach callback for OwnerProjectDraftSettings; it clears the child's reference so the child
	''' no longer points at this row.
	''' </summary>
	Private Sub detach_OwnerProjectDraftSettings(ByVal entity As OwnerProjectDraftSetting)
		Me.SendPropertyChanging
		entity.BI_ArchiveFileType1 = Nothing
	End Sub
End Class
