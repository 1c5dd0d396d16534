' Maps one row of the dbo.BaseFormTemplate table to an object that LINQ to SQL can load, track and
' save. Scalar properties wrap the columns, twelve EntitySet properties hold the child rows whose
' BaseFormTemplate column equals this ID, and eight EntityRef properties hold parent rows reached
' through nullable key columns. Every mapped setter raises PropertyChanging before it writes and
' PropertyChanged after, so a DataContext listening to the events can record the state before the
' change. Parent reference setters keep both sides of a relation in step: they leave the old
' parent's BaseFormTemplates, join the new one's, and copy its ID into the key column. Once a
' parent reference has been loaded or assigned, its raw key column can no longer be set directly.
Option Strict On
Option Explicit On

Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Collections.Generic
Imports System.ComponentModel


''' <summary>
''' Binds the class to the dbo.BaseFormTemplate table; with attribute mapping, only members carrying
''' Column or Association attributes are read from or written to the database.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BaseFormTemplate")> _
Public Class BaseFormTemplate
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared, immutable argument object is reused for every PropertyChanging event raised by
    ''' any instance, so a change costs no allocation. Listeners therefore learn which entity is
    ''' about to change, but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Prepares an unattached entity. Each child collection is wired to this instance's attach and
    ''' detach handlers, so adding or removing a child updates that child's back reference. Each
    ''' parent reference starts empty.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' The first delegate runs when an entity is added to the set and the second when one is
        ' removed. The same pattern repeats for all twelve collections below.
        Me._BaseFormHTMLs = New EntitySet(Of BaseFormHTML)(AddressOf Me.attach_BaseFormHTMLs, AddressOf Me.detach_BaseFormHTMLs)
        Me._BaseFormParamTemplates = New EntitySet(Of BaseFormParamTemplate)(AddressOf Me.attach_BaseFormParamTemplates, AddressOf Me.detach_BaseFormParamTemplates)
        Me._PersonelAgentBaseFormTemplateGroups = New EntitySet(Of PersonelAgentBaseFormTemplateGroup)(AddressOf Me.attach_PersonelAgentBaseFormTemplateGroups, AddressOf Me.detach_PersonelAgentBaseFormTemplateGroups)
        Me._BaseFormTemplateProjectStatuses = New EntitySet(Of BaseFormTemplateProjectStatuse)(AddressOf Me.attach_BaseFormTemplateProjectStatuses, AddressOf Me.detach_BaseFormTemplateProjectStatuses)
        Me._Announcements = New EntitySet(Of Announcement)(AddressOf Me.attach_Announcements, AddressOf Me.detach_Announcements)
        Me._PrerequireBaseFormTemplates = New EntitySet(Of PrerequireBaseFormTemplate)(AddressOf Me.attach_PrerequireBaseFormTemplates, AddressOf Me.detach_PrerequireBaseFormTemplates)
        Me._RuleTemplateTasks = New EntitySet(Of RuleTemplateTask)(AddressOf Me.attach_RuleTemplateTasks, AddressOf Me.detach_RuleTemplateTasks)
        Me._SettingFormBaseLimitations = New EntitySet(Of SettingFormBaseLimitation)(AddressOf Me.attach_SettingFormBaseLimitations, AddressOf Me.detach_SettingFormBaseLimitations)
        Me._ESISanadSettingSplits = New EntitySet(Of ESISanadSettingSplit)(AddressOf Me.attach_ESISanadSettingSplits, AddressOf Me.detach_ESISanadSettingSplits)
        Me._BI_UnValidProjectNIDReasons = New EntitySet(Of BI_UnValidProjectNIDReason)(AddressOf Me.attach_BI_UnValidProjectNIDReasons, AddressOf Me.detach_BI_UnValidProjectNIDReasons)
        Me._MemberCoreForms = New EntitySet(Of MemberCoreForm)(AddressOf Me.attach_MemberCoreForms, AddressOf Me.detach_MemberCoreForms)
        Me._BaseFormTemplateSettings = New EntitySet(Of BaseFormTemplateSetting)(AddressOf Me.attach_BaseFormTemplateSettings, AddressOf Me.detach_BaseFormTemplateSettings)
        ' Assigning Nothing to an EntityRef structure gives its default value: no entity and no
        ' loader. HasLoadedOrAssignedValue stays False until a parent is assigned or loaded, so
        ' the matching key column setters accept writes until then.
        Me._BaseBookTechTemplateGroup1 = Nothing
        Me._BI_BaseFormTemplateGroup1 = Nothing
        Me._MW_BaseFormTemplateArchive1 = Nothing
        Me._MW_BaseFormTemplateType1 = Nothing
        Me._MW_BaseFormType1 = Nothing
        Me._MW_BaseFormUploadTemplate1 = Nothing
        Me._MW_IsJustOneTimeToSend1 = Nothing
        Me._MW_Validation1 = Nothing
    End Sub

    ''' <summary>
    ''' Backing store for the identity primary key. It stays at the Decimal default of 0 on a new
    ''' entity until an insert is submitted and the value generated by the database is read back.
    ''' </summary>
    Dim _ID As Decimal

    Dim _Description As String

    Dim _EntityCode As String

    ''' <summary>
    ''' Raw key column for the MW_BaseFormType1 reference below. The reference setter writes this
    ''' field directly to keep the two in agreement.
    ''' </summary>
    Dim _MW_BaseFormType As Nullable(Of Short)

    Dim _HTMLForm As String

    Dim _Modifier As Nullable(Of Integer)

    ''' <summary>
    ''' Dates are held as fixed-length text, not as a date type, so the setter below compares them
    ''' as plain strings.
    ''' </summary>
    Dim _ModifiedDate As String

    Dim _Creator As Nullable(Of Integer)

    Dim _CreatedDate As String

    ''' <summary>
    ''' Key column behind BI_BaseFormTemplateGroup1; it is declared as Integer while the other key
    ''' columns are Short or Decimal.
    ''' </summary>
    Dim _BI_BaseFormTemplateGroup As Nullable(Of Integer)

    Dim _MW_BaseFormUploadTemplate As Nullable(Of Short)

    Dim _MW_Validation As Nullable(Of Short)

    Dim _FileUrl As String

    Dim _MW_BaseFormTemplateType As Nullable(Of Short)

    Dim _MW_BaseFormTemplateArchive As Nullable(Of Short)

    Dim _BaseBookTechTemplateGroup As Nullable(Of Decimal)

    Dim _MaxSizInM As Nullable(Of Short)

    Dim _MW_IsJustOneTimeToSend As Nullable(Of Short)

    ''' <summary>
    ''' Decimal(36,0) column with no association declared in this class, so its setter has no
    ''' foreign key guard.
    ''' </summary>
    Dim _BaseFormTemplateResponse As Nullable(Of Decimal)

    Dim _MaxCount As Nullable(Of Short)

    ''' <summary>
    ''' Rows whose BaseFormTemplate column points at this ID. The contents are loaded by the
    ''' DataContext, and additions and removals route through attach_BaseFormHTMLs and
    ''' detach_BaseFormHTMLs.
    ''' </summary>
    Dim _BaseFormHTMLs As EntitySet(Of BaseFormHTML)

    Dim _BaseFormParamTemplates As EntitySet(Of BaseFormParamTemplate)

    Dim _PersonelAgentBaseFormTemplateGroups As EntitySet(Of PersonelAgentBaseFormTemplateGroup)

    Dim _BaseFormTemplateProjectStatuses As EntitySet(Of BaseFormTemplateProjectStatuse)

    Dim _Announcements As EntitySet(Of Announcement)

    Dim _PrerequireBaseFormTemplates As EntitySet(Of PrerequireBaseFormTemplate)

    Dim _RuleTemplateTasks As EntitySet(Of RuleTemplateTask)

    Dim _SettingFormBaseLimitations As EntitySet(Of SettingFormBaseLimitation)

    Dim _ESISanadSettingSplits As EntitySet(Of ESISanadSettingSplit)

    Dim _BI_UnValidProjectNIDReasons As EntitySet(Of BI_UnValidProjectNIDReason)

    Dim _MemberCoreForms As EntitySet(Of MemberCoreForm)

    Dim _BaseFormTemplateSettings As EntitySet(Of BaseFormTemplateSetting)

    ''' <summary>
    ''' Holds the loaded or assigned parent for the BaseBookTechTemplateGroup key. Its
    ''' HasLoadedOrAssignedValue flag decides whether the raw key may still be written.
    ''' </summary>
    Dim _BaseBookTechTemplateGroup1 As EntityRef(Of BaseBookTechTemplateGroup)

    Dim _BI_BaseFormTemplateGroup1 As EntityRef(Of BI_BaseFormTemplateGroup)

    Dim _MW_BaseFormTemplateArchive1 As EntityRef(Of MW_BaseFormTemplateArchive)

    Dim _MW_BaseFormTemplateType1 As EntityRef(Of MW_BaseFormTemplateType)

    Dim _MW_BaseFormType1 As EntityRef(Of MW_BaseFormType)

    Dim _MW_BaseFormUploadTemplate1 As EntityRef(Of MW_BaseFormUploadTemplate)

    Dim _MW_IsJustOneTimeToSend1 As EntityRef(Of MW_IsJustOneTimeToSend)

    Dim _MW_Validation1 As EntityRef(Of MW_Validation)

    ''' <summary>
    ''' The database generates the ID, and AutoSync.OnInsert copies it back into _ID after the
    ''' insert. Decimal(36,0) means integral values only, even though the .NET type is Decimal.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal

        Get

            Return Me._ID

        End Get

        Set(ByVal value As Decimal)

            ' Raising events only on a real change means that writing back the same value does not
            ' mark the entity as modified.
            If (Me._ID <> value) Then

                ' The changing notice must come before the write, so that a tracker can capture
                ' the original values while they are still in place.
                Me.SendPropertyChanging()

                Me._ID = value

                Me.SendPropertyChanged("ID")

            End If

        End Set

    End Property

    ''' <summary>
    ''' NVarChar(250) is not checked here; a longer string is accepted by the setter and only meets
    ''' the column limit when the row is written.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>
    Public Property Description() As String

        Get

            Return Me._Description

        End Get

        Set(ByVal value As String)

            ' The shared String.Equals accepts Nothing on either side: Nothing against Nothing is
            ' no change, and Nothing against any string counts as a change. The comparison is
            ' ordinal and case-sensitive.
            If (String.Equals(Me._Description, value) = False) Then

                Me.SendPropertyChanging()

                Me._Description = value

                Me.SendPropertyChanged("Description")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EntityCode", DbType:="NVarChar(50)")>
    Public Property EntityCode() As String

        Get

            Return Me._EntityCode

        End Get

        Set(ByVal value As String)

            If (String.Equals(Me._EntityCode, value) = False) Then

                Me.SendPropertyChanging()

                Me._EntityCode = value

                Me.SendPropertyChanged("EntityCode")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Raw key for the MW_BaseFormType1 association. Change it through the reference once a parent
    ''' has been loaded or assigned.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_BaseFormType", DbType:="SmallInt")>
    Public Property MW_BaseFormType() As Nullable(Of Short)

        Get

            Return Me._MW_BaseFormType

        End Get

        Set(ByVal value As Nullable(Of Short))

            ' Nullable.Equals treats two empty values as equal and an empty value as different
            ' from any number, so clearing a set key counts as a change.
            If (Me._MW_BaseFormType.Equals(value) = False) Then

                ' The guard runs before any event is raised. A rejected write leaves both the
                ' field and the tracker untouched, and throws
                ' ForeignKeyReferenceAlreadyHasValueException.
                If Me._MW_BaseFormType1.HasLoadedOrAssignedValue Then

                    Throw New ForeignKeyReferenceAlreadyHasValueException()

                End If

                Me.SendPropertyChanging()

                Me._MW_BaseFormType = value

                Me.SendPropertyChanged("MW_BaseFormType")

            End If

        End Set

    End Property

    ''' <summary>
    ''' NChar(10) is fixed-length, so the server pads shorter text with trailing spaces. A value
    ''' read back can then differ from the one assigned, and the next identical-looking assignment
    ''' would count as a change.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_HTMLForm", DbType:="NChar(10)")>
    Public Property HTMLForm() As String

        Get

            Return Me._HTMLForm

        End Get

        Set(ByVal value As String)

            If (String.Equals(Me._HTMLForm, value) = False) Then

                Me.SendPropertyChanging()

                Me._HTMLForm = value

                Me.SendPropertyChanged("HTMLForm")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Plain nullable Int column with no association, so any value is accepted without a guard.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>
    Public Property Modifier() As Nullable(Of Integer)

        Get

            Return Me._Modifier

        End Get

        Set(ByVal value As Nullable(Of Integer))

            ' Same change test as the other nullable columns: events fire only when HasValue or
            ' the stored number differs.
            If (Me._Modifier.Equals(value) = False) Then

                Me.SendPropertyChanging()

                Me._Modifier = value

                Me.SendPropertyChanged("Modifier")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>
    Public Property ModifiedDate() As String

        Get

            Return Me._ModifiedDate

        End Get

        Set(ByVal value As String)

            If (String.Equals(Me._ModifiedDate, value) = False) Then

                Me.SendPropertyChanging()

                Me._ModifiedDate = value

                Me.SendPropertyChanged("ModifiedDate")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Plain nullable Int column; like Modifier, it is never filled in automatically by this class.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>
    Public Property Creator() As Nullable(Of Integer)

        Get

            Return Me._Creator

        End Get

        Set(ByVal value As Nullable(Of Integer))

            If (Me._Creator.Equals(value) = False) Then

                Me.SendPropertyChanging()

                Me._Creator = value

                Me.SendPropertyChanged("Creator")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>
    Public Property CreatedDate() As String

        Get

            Return Me._CreatedDate

        End Get

        Set(ByVal value As String)

            If (String.Equals(Me._CreatedDate, value) = False) Then

                Me.SendPropertyChanging()

                Me._CreatedDate = value

                Me.SendPropertyChanged("CreatedDate")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Key column tied to BI_BaseFormTemplateGroup1. It follows the same rule as the other guarded
    ''' keys: direct writes are refused once that reference is loaded or assigned.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_BaseFormTemplateGroup", DbType:="Int")>
    Public Property BI_BaseFormTemplateGroup() As Nullable(Of Integer)

        Get

            Return Me._BI_BaseFormTemplateGroup

        End Get

        Set(ByVal value As Nullable(Of Integer))

            If (Me._BI_BaseFormTemplateGroup.Equals(value) = False) Then

                ' Once the reference has been touched, it becomes the only way to change this key;
                ' the reference setter writes the backing field itself and bypasses this check.
                If Me._BI_BaseFormTemplateGroup1.HasLoadedOrAssignedValue Then

                    Throw New ForeignKeyReferenceAlreadyHasValueException()

                End If

                Me.SendPropertyChanging()

                Me._BI_BaseFormTemplateGroup = value

                Me.SendPropertyChanged("BI_BaseFormTemplateGroup")

            End If

        End Set

    End Property

    ''' <summary>
    ''' SmallInt key tied to MW_BaseFormUploadTemplate1.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_BaseFormUploadTemplate", DbType:="SmallInt")>
    Public Property MW_BaseFormUploadTemplate() As Nullable(Of Short)

        Get

            Return Me._MW_BaseFormUploadTemplate

        End Get

        Set(ByVal value As Nullable(Of Short))

            If (Me._MW_BaseFormUploadTemplate.Equals(value) = False) Then

                ' Same guard as above, applied to the upload template reference.
                If Me._MW_BaseFormUploadTemplate1.HasLoadedOrAssignedValue Then

                    Throw New ForeignKeyReferenceAlreadyHasValueException()

                End If

                Me.SendPropertyChanging()

                Me._MW_BaseFormUploadTemplate = value

                Me.SendPropertyChanged("MW_BaseFormUploadTemplate")

            End If

        End Set

    End Property

    ''' <summary>
    ''' SmallInt key tied to MW_Validation1.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_Validation", DbType:="SmallInt")>
    Public Property MW_Validation() As Nullable(Of Short)

        Get

            Return Me._MW_Validation

        End Get

        Set(ByVal value As Nullable(Of Short))

            If (Me._MW_Validation.Equals(value) = False) Then

                ' Writes after the validation reference is loaded or assigned are refused.
                If Me._MW_Validation1.HasLoadedOrAssignedValue Then

                    Throw New ForeignKeyReferenceAlreadyHasValueException()

                End If

                Me.SendPropertyChanging()

                Me._MW_Validation = value

                Me.SendPropertyChanged("MW_Validation")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Stored as a plain string up to 250 characters; nothing here checks its form.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FileUrl", DbType:="NVarChar(250)")>
    Public Property FileUrl() As String

        Get

            Return Me._FileUrl

        End Get

        Set(ByVal value As String)

            If (String.Equals(Me._FileUrl, value) = False) Then

                Me.SendPropertyChanging()

                Me._FileUrl = value

                Me.SendPropertyChanged("FileUrl")

            End If

        End Set

    End Property

    ''' <summary>
    ''' SmallInt key tied to MW_BaseFormTemplateType1.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_BaseFormTemplateType", DbType:="SmallInt")>
    Public Property MW_BaseFormTemplateType() As Nullable(Of Short)

        Get

            Return Me._MW_BaseFormTemplateType

        End Get

        Set(ByVal value As Nullable(Of Short))

            If (Me._MW_BaseFormTemplateType.Equals(value) = False) Then

                ' Guard for the template type reference.
                If Me._MW_BaseFormTemplateType1.HasLoadedOrAssignedValue Then

                    Throw New ForeignKeyReferenceAlreadyHasValueException()

                End If

                Me.SendPropertyChanging()

                Me._MW_BaseFormTemplateType = value

                Me.SendPropertyChanged("MW_BaseFormTemplateType")

            End If

        End Set

    End Property

    ''' <summary>
    ''' SmallInt key tied to MW_BaseFormTemplateArchive1.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_BaseFormTemplateArchive", DbType:="SmallInt")>
    Public Property MW_BaseFormTemplateArchive() As Nullable(Of Short)

        Get

            Return Me._MW_BaseFormTemplateArchive

        End Get

        Set(ByVal value As Nullable(Of Short))

            If (Me._MW_BaseFormTemplateArchive.Equals(value) = False) Then

                ' Guard for the archive reference.
                If Me._MW_BaseFormTemplateArchive1.HasLoadedOrAssignedValue Then

                    Throw New ForeignKeyReferenceAlreadyHasValueException()

                End If

                Me.SendPropertyChanging()

                Me._MW_BaseFormTemplateArchive = value

                Me.SendPropertyChanged("MW_BaseFormTemplateArchive")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Decimal(36,0) key tied to BaseBookTechTemplateGroup1; its type matches that of this class's
    ''' own ID column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BaseBookTechTemplateGroup", DbType:="Decimal(36,0)")>
    Public Property BaseBookTechTemplateGroup() As Nullable(Of Decimal)

        Get

            Return Me._BaseBookTechTemplateGroup

        End Get

        Set(ByVal value As Nullable(Of Decimal))

            If (Me._BaseBookTechTemplateGroup.Equals(value) = False) Then

                ' Guard for the book-tech group reference.
                If Me._BaseBookTechTemplateGroup1.HasLoadedOrAssignedValue Then

                    Throw New ForeignKeyReferenceAlreadyHasValueException()

                End If

                Me.SendPropertyChanging()

                Me._BaseBookTechTemplateGroup = value

                Me.SendPropertyChanged("BaseBookTechTemplateGroup")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Plain SmallInt with no association, so it has no guard. The stored range is that of Short,
    ''' -32768 to 32767.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MaxSizInM", DbType:="SmallInt")>
    Public Property MaxSizInM() As Nullable(Of Short)

        Get

            Return Me._MaxSizInM

        End Get

        Set(ByVal value As Nullable(Of Short))

            If (Me._MaxSizInM.Equals(value) = False) Then

                Me.SendPropertyChanging()

                Me._MaxSizInM = value

                Me.SendPropertyChanged("MaxSizInM")

            End If

        End Set

    End Property

    ''' <summary>
    ''' SmallInt key tied to MW_IsJustOneTimeToSend1.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_IsJustOneTimeToSend", DbType:="SmallInt")>
    Public Property MW_IsJustOneTimeToSend() As Nullable(Of Short)

        Get

            Return Me._MW_IsJustOneTimeToSend

        End Get

        Set(ByVal value As Nullable(Of Short))

            If (Me._MW_IsJustOneTimeToSend.Equals(value) = False) Then

                ' Guard for the send-once reference.
                If Me._MW_IsJustOneTimeToSend1.HasLoadedOrAssignedValue Then

                    Throw New ForeignKeyReferenceAlreadyHasValueException()

                End If

                Me.SendPropertyChanging()

                Me._MW_IsJustOneTimeToSend = value

                Me.SendPropertyChanged("MW_IsJustOneTimeToSend")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Has no EntityRef partner in this class, so it can be rewritten freely, even when it carries
    ''' a key value.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BaseFormTemplateResponse", DbType:="Decimal(36,0)")>
    Public Property BaseFormTemplateResponse() As Nullable(Of Decimal)

        Get

            Return Me._BaseFormTemplateResponse

        End Get

        Set(ByVal value As Nullable(Of Decimal))

            If (Me._BaseFormTemplateResponse.Equals(value) = False) Then

                Me.SendPropertyChanging()

                Me._BaseFormTemplateResponse = value

                Me.SendPropertyChanged("BaseFormTemplateResponse")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Plain SmallInt column with no association; limited to the Short range.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MaxCount", DbType:="SmallInt")>
    Public Property MaxCount() As Nullable(Of Short)

        Get

            Return Me._MaxCount

        End Get

        Set(ByVal value As Nullable(Of Short))

            If (Me._MaxCount.Equals(value) = False) Then

                Me.SendPropertyChanging()

                Me._MaxCount = value

                Me.SendPropertyChanged("MaxCount")

            End If

        End Set

    End Property

    ''' <summary>
    ''' One-to-many link: ThisKey ID is matched against the child's BaseFormTemplate column, so the
    ''' children of an unsaved entity are matched on the temporary ID of 0 until the insert syncs
    ''' the real one.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BaseFormTemplate_BaseFormHTML", Storage:="_BaseFormHTMLs", ThisKey:="ID", OtherKey:="BaseFormTemplate")>
    Public Property BaseFormHTMLs() As EntitySet(Of BaseFormHTML)

        Get

            Return Me._BaseFormHTMLs

        End Get

        Set(ByVal value As EntitySet(Of BaseFormHTML))

            ' The setter never replaces the EntitySet instance. Assign copies the given items into
            ' the existing set, so the attach and detach handlers wired in the constructor keep
            ' running for each item.
            Me._BaseFormHTMLs.Assign(value)

        End Set

    End Property

    ''' <summary>
    ''' Children matched on their BaseFormTemplate column; handled by attach_ and
    ''' detach_BaseFormParamTemplates.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BaseFormTemplate_BaseFormParamTemplate", Storage:="_BaseFormParamTemplates", ThisKey:="ID", OtherKey:="BaseFormTemplate")>
    Public Property BaseFormParamTemplates() As EntitySet(Of BaseFormParamTemplate)

        Get

            Return Me._BaseFormParamTemplates

        End Get

        Set(ByVal value As EntitySet(Of BaseFormParamTemplate))

            ' Contents are copied into the existing set, as with BaseFormHTMLs.
            Me._BaseFormParamTemplates.Assign(value)

        End Set

    End Property

    ''' <summary>
    ''' Children matched on their BaseFormTemplate column; handled by the
    ''' PersonelAgentBaseFormTemplateGroups handlers.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BaseFormTemplate_PersonelAgentBaseFormTemplateGroup", Storage:="_PersonelAgentBaseFormTemplateGroups", ThisKey:="ID", OtherKey:="BaseFormTemplate")>
    Public Property PersonelAgentBaseFormTemplateGroups() As EntitySet(Of PersonelAgentBaseFormTemplateGroup)

        Get

            Return Me._PersonelAgentBaseFormTemplateGroups

        End Get

        Set(ByVal value As EntitySet(Of PersonelAgentBaseFormTemplateGroup))

            Me._PersonelAgentBaseFormTemplateGroups.Assign(value)

        End Set

    End Property

    ''' <summary>
    ''' Child collection whose element type is BaseFormTemplateProjectStatuse, keyed the same way.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BaseFormTemplate_BaseFormTemplateProjectStatuse", Storage:="_BaseFormTemplateProjectStatuses", ThisKey:="ID", OtherKey:="BaseFormTemplate")>
    Public Property BaseFormTemplateProjectStatuses() As EntitySet(Of BaseFormTemplateProjectStatuse)

        Get

            Return Me._BaseFormTemplateProjectStatuses

        End Get

        Set(ByVal value As EntitySet(Of BaseFormTemplateProjectStatuse))

            Me._BaseFormTemplateProjectStatuses.Assign(value)

        End Set

    End Property

    ''' <summary>
    ''' Announcements linked to this template through their BaseFormTemplate column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BaseFormTemplate_Announcement", Storage:="_Announcements", ThisKey:="ID", OtherKey:="BaseFormTemplate")>
    Public Property Announcements() As EntitySet(Of Announcement)

        Get

            Return Me._Announcements

        End Get

        Set(ByVal value As EntitySet(Of Announcement))

            Me._Announcements.Assign(value)

        End Set

    End Property

    ''' <summary>
    ''' Children of type PrerequireBaseFormTemplate, matched on their BaseFormTemplate column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BaseFormTemplate_PrerequireBaseFormTemplate", Storage:="_PrerequireBaseFormTemplates", ThisKey:="ID", OtherKey:="BaseFormTemplate")>
    Public Property PrerequireBaseFormTemplates() As EntitySet(Of PrerequireBaseFormTemplate)

        Get

            Return Me._PrerequireBaseFormTemplates

        End Get

        Set(ByVal value As EntitySet(Of PrerequireBaseFormTemplate))

            Me._PrerequireBaseFormTemplates.Assign(value)

        End Set

    End Property

    ''' <summary>
    ''' RuleTemplateTask rows that reference this template.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BaseFormTemplate_RuleTemplateTask", Storage:="_RuleTemplateTasks", ThisKey:="ID", OtherKey:="BaseFormTemplate")>
    Public Property RuleTemplateTasks() As EntitySet(Of RuleTemplateTask)

        Get

            Return Me._RuleTemplateTasks

        End Get

        Set(ByVal value As EntitySet(Of RuleTemplateTask))

            Me._RuleTemplateTasks.Assign(value)

        End Set

    End Property

    ''' <summary>
    ''' SettingFormBaseLimitation rows that reference this template.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BaseFormTemplate_SettingFormBaseLimitation", Storage:="_SettingFormBaseLimitations", ThisKey:="ID", OtherKey:="BaseFormTemplate")>
    Public Property SettingFormBaseLimitations() As EntitySet(Of SettingFormBaseLimitation)

        Get

            Return Me._SettingFormBaseLimitations

        End Get

        Set(ByVal value As EntitySet(Of SettingFormBaseLimitation))

            Me._SettingFormBaseLimitations.Assign(value)

        End Set

    End Property

    ''' <summary>
    ''' ESISanadSettingSplit rows that reference this template.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BaseFormTemplate_ESISanadSettingSplit", Storage:="_ESISanadSettingSplits", ThisKey:="ID", OtherKey:="BaseFormTemplate")>
    Public Property ESISanadSettingSplits() As EntitySet(Of ESISanadSettingSplit)

        Get

            Return Me._ESISanadSettingSplits

        End Get

        Set(ByVal value As EntitySet(Of ESISanadSettingSplit))

            Me._ESISanadSettingSplits.Assign(value)

        End Set

    End Property

    ''' <summary>
    ''' BI_UnValidProjectNIDReason rows that reference this template.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BaseFormTemplate_BI_UnValidProjectNIDReason", Storage:="_BI_UnValidProjectNIDReasons", ThisKey:="ID", OtherKey:="BaseFormTemplate")>
    Public Property BI_UnValidProjectNIDReasons() As EntitySet(Of BI_UnValidProjectNIDReason)

        Get

            Return Me._BI_UnValidProjectNIDReasons

        End Get

        Set(ByVal value As EntitySet(Of BI_UnValidProjectNIDReason))

            Me._BI_UnValidProjectNIDReasons.Assign(value)

        End Set

    End Property

    ''' <summary>
    ''' MemberCoreForm rows that reference this template.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BaseFormTemplate_MemberCoreForm", Storage:="_MemberCoreForms", ThisKey:="ID", OtherKey:="BaseFormTemplate")>
    Public Property MemberCoreForms() As EntitySet(Of MemberCoreForm)

        Get

            Return Me._MemberCoreForms

        End Get

        Set(ByVal value As EntitySet(Of MemberCoreForm))

            Me._MemberCoreForms.Assign(value)

        End Set

    End Property

    ''' <summary>
    ''' BaseFormTemplateSetting rows that reference this template; it is the last of the twelve
    ''' child collections wired in the constructor.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BaseFormTemplate_BaseFormTemplateSetting", Storage:="_BaseFormTemplateSettings", ThisKey:="ID", OtherKey:="BaseFormTemplate")>
    Public Property BaseFormTemplateSettings() As EntitySet(Of BaseFormTemplateSetting)

        Get

            Return Me._BaseFormTemplateSettings

        End Get

        Set(ByVal value As EntitySet(Of BaseFormTemplateSetting))

            Me._BaseFormTemplateSettings.Assign(value)

        End Set

    End Property

    ''' <summary>
    ''' Many-to-one side: IsForeignKey marks this class as holding the key, so
    ''' BaseBookTechTemplateGroup must equal the parent's ID whenever a parent is set.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BaseBookTechTemplateGroup_BaseFormTemplate", Storage:="_BaseBookTechTemplateGroup1", ThisKey:="BaseBookTechTemplateGroup", OtherKey:="ID", IsForeignKey:=True)>
    Public Property BaseBookTechTemplateGroup1() As BaseBookTechTemplateGroup

        Get

            ' Reading Entity may trigger a deferred load of the parent on first access. That also
            ' sets HasLoadedOrAssignedValue, which locks the raw key setter.
            Return Me._BaseBookTechTemplateGroup1.Entity

        End Get

        Set(ByVal value As BaseBookTechTemplateGroup)

            ' The old parent is captured before anything changes, so that this entity can be
            ' removed from its collection afterwards.
            Dim previousValue As BaseBookTechTemplateGroup = Me._BaseBookTechTemplateGroup1.Entity

            ' The body also runs when the value is unchanged but the reference was never loaded or
            ' assigned. Example: on a new entity, setting Nothing finds Nothing equal to Nothing,
            ' but the flag is False, so the key is cleared and the reference is marked as
            ' assigned.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BaseBookTechTemplateGroup1.HasLoadedOrAssignedValue = False)) Then

                Me.SendPropertyChanging()

                If (Not (previousValue) Is Nothing) Then

                    ' The reference is cleared before Remove. If removing from the parent's
                    ' collection calls back into this setter with Nothing, as this class's own
                    ' detach handlers do for their children, the callback finds nothing to change
                    ' and stops.
                    Me._BaseBookTechTemplateGroup1.Entity = Nothing

                    previousValue.BaseFormTemplates.Remove(Me)

                End If

                ' The new parent is stored before Add for the same reason: a callback from the
                ' parent's attach handler sees an equal, already assigned value and returns.
                Me._BaseBookTechTemplateGroup1.Entity = value

                If (Not (value) Is Nothing) Then

                    value.BaseFormTemplates.Add(Me)

                    ' The backing field is written directly. Going through the key property would
                    ' throw, because the reference now counts as assigned, and would raise a
                    ' second changing event.
                    Me._BaseBookTechTemplateGroup = value.ID

                Else

                    ' Removing the parent also clears the key, so no stale ID is saved.
                    Me._BaseBookTechTemplateGroup = Nothing

                End If

                ' The change is reported under the reference's name only; listeners watching
                ' BaseBookTechTemplateGroup get no separate notice.
                Me.SendPropertyChanged("BaseBookTechTemplateGroup1")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Parent reference for BI_BaseFormTemplateGroup. It follows the same swap-and-sync steps as
    ''' BaseBookTechTemplateGroup1.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_BaseFormTemplateGroup_BaseFormTemplate", Storage:="_BI_BaseFormTemplateGroup1", ThisKey:="BI_BaseFormTemplateGroup", OtherKey:="ID", IsForeignKey:=True)>
    Public Property BI_BaseFormTemplateGroup1() As BI_BaseFormTemplateGroup

        Get

            Return Me._BI_BaseFormTemplateGroup1.Entity

        End Get

        Set(ByVal value As BI_BaseFormTemplateGroup)

            Dim previousValue As BI_BaseFormTemplateGroup = Me._BI_BaseFormTemplateGroup1.Entity

            ' Runs on a real change, or on the first assignment even when the value is Nothing.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_BaseFormTemplateGroup1.HasLoadedOrAssignedValue = False)) Then

                Me.SendPropertyChanging()

                If (Not (previousValue) Is Nothing) Then

                    ' The old link is cleared before leaving the old parent's collection, so any
                    ' call back into this setter has nothing to do.
                    Me._BI_BaseFormTemplateGroup1.Entity = Nothing

                    previousValue.BaseFormTemplates.Remove(Me)

                End If

                Me._BI_BaseFormTemplateGroup1.Entity = value

                If (Not (value) Is Nothing) Then

                    value.BaseFormTemplates.Add(Me)

                    ' The parent's ID becomes the Integer key without passing through the guarded
                    ' setter.
                    Me._BI_BaseFormTemplateGroup = value.ID

                Else

                    Me._BI_BaseFormTemplateGroup = Nothing

                End If

                Me.SendPropertyChanged("BI_BaseFormTemplateGroup1")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Parent reference for the archive key. Leaving one parent and joining another happens inside
    ''' a single changing/changed pair.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_BaseFormTemplateArchive_BaseFormTemplate", Storage:="_MW_BaseFormTemplateArchive1", ThisKey:="MW_BaseFormTemplateArchive", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MW_BaseFormTemplateArchive1() As MW_BaseFormTemplateArchive

        Get

            Return Me._MW_BaseFormTemplateArchive1.Entity

        End Get

        Set(ByVal value As MW_BaseFormTemplateArchive)

            Dim previousValue As MW_BaseFormTemplateArchive = Me._MW_BaseFormTemplateArchive1.Entity

            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_BaseFormTemplateArchive1.HasLoadedOrAssignedValue = False)) Then

                Me.SendPropertyChanging()

                ' Only an existing parent needs to drop this entity from its BaseFormTemplates.
                If (Not (previousValue) Is Nothing) Then

                    Me._MW_BaseFormTemplateArchive1.Entity = Nothing

                    previousValue.BaseFormTemplates.Remove(Me)

                End If

                Me._MW_BaseFormTemplateArchive1.Entity = value

                If (Not (value) Is Nothing) Then

                    value.BaseFormTemplates.Add(Me)

                    ' The key follows the new parent's ID, so the column and the reference cannot
                    ' disagree after this setter.
                    Me._MW_BaseFormTemplateArchive = value.ID

                Else

                    Me._MW_BaseFormTemplateArchive = Nothing

                End If

                Me.SendPropertyChanged("MW_BaseFormTemplateArchive1")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Parent reference for the template type key; same steps as above.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_BaseFormTemplateType_BaseFormTemplate", Storage:="_MW_BaseFormTemplateType1", ThisKey:="MW_BaseFormTemplateType", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MW_BaseFormTemplateType1() As MW_BaseFormTemplateType

        Get

            Return Me._MW_BaseFormTemplateType1.Entity

        End Get

        Set(ByVal value As MW_BaseFormTemplateType)

            Dim previousValue As MW_BaseFormTemplateType = Me._MW_BaseFormTemplateType1.Entity

            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_BaseFormTemplateType1.HasLoadedOrAssignedValue = False)) Then

                Me.SendPropertyChanging()

                If (Not (previousValue) Is Nothing) Then

                    Me._MW_BaseFormTemplateType1.Entity = Nothing

                    previousValue.BaseFormTemplates.Remove(Me)

                End If

                Me._MW_BaseFormTemplateType1.Entity = value

                If (Not (value) Is Nothing) Then

                    ' The new parent's collection gains this entity before the key is copied.
                    value.BaseFormTemplates.Add(Me)

                    Me._MW_BaseFormTemplateType = value.ID

                Else

                    Me._MW_BaseFormTemplateType = Nothing

                End If

                Me.SendPropertyChanged("MW_BaseFormTemplateType1")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Parent reference for the MW_BaseFormType key. This is the only path that can change that key
    ''' once the reference is set.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_BaseFormType_BaseFormTemplate", Storage:="_MW_BaseFormType1", ThisKey:="MW_BaseFormType", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MW_BaseFormType1() As MW_BaseFormType

        Get

            Return Me._MW_BaseFormType1.Entity

        End Get

        Set(ByVal value As MW_BaseFormType)

            Dim previousValue As MW_BaseFormType = Me._MW_BaseFormType1.Entity

            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_BaseFormType1.HasLoadedOrAssignedValue = False)) Then

                Me.SendPropertyChanging()

                If (Not (previousValue) Is Nothing) Then

                    Me._MW_BaseFormType1.Entity = Nothing

                    previousValue.BaseFormTemplates.Remove(Me)

                End If

                Me._MW_BaseFormType1.Entity = value

                If (Not (value) Is Nothing) Then

                    value.BaseFormTemplates.Add(Me)

                    ' A later direct write to MW_BaseFormType would now throw, because this
                    ' reference is assigned.
                    Me._MW_BaseFormType = value.ID

                Else

                    Me._MW_BaseFormType = Nothing

                End If

                Me.SendPropertyChanged("MW_BaseFormType1")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Parent reference for the upload template key; same steps as above.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_BaseFormUploadTemplate_BaseFormTemplate", Storage:="_MW_BaseFormUploadTemplate1", ThisKey:="MW_BaseFormUploadTemplate", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MW_BaseFormUploadTemplate1() As MW_BaseFormUploadTemplate

        Get

            Return Me._MW_BaseFormUploadTemplate1.Entity

        End Get

        Set(ByVal value As MW_BaseFormUploadTemplate)

            Dim previousValue As MW_BaseFormUploadTemplate = Me._MW_BaseFormUploadTemplate1.Entity

            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_BaseFormUploadTemplate1.HasLoadedOrAssignedValue = False)) Then

                Me.SendPropertyChanging()

                If (Not (previousValue) Is Nothing) Then

                    Me._MW_BaseFormUploadTemplate1.Entity = Nothing

                    previousValue.BaseFormTemplates.Remove(Me)

                End If

                Me._MW_BaseFormUploadTemplate1.Entity = value

                If (Not (value) Is Nothing) Then

                    value.BaseFormTemplates.Add(Me)

                    Me._MW_BaseFormUploadTemplate = value.ID

                Else

                    Me._MW_BaseFormUploadTemplate = Nothing

                End If

                Me.SendPropertyChanged("MW_BaseFormUploadTemplate1")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Parent reference for the send-once key; same steps as above.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_IsJustOneTimeToSend_BaseFormTemplate", Storage:="_MW_IsJustOneTimeToSend1", ThisKey:="MW_IsJustOneTimeToSend", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MW_IsJustOneTimeToSend1() As MW_IsJustOneTimeToSend

        Get

            Return Me._MW_IsJustOneTimeToSend1.Entity

        End Get

        Set(ByVal value As MW_IsJustOneTimeToSend)

            Dim previousValue As MW_IsJustOneTimeToSend = Me._MW_IsJustOneTimeToSend1.Entity

            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_IsJustOneTimeToSend1.HasLoadedOrAssignedValue = False)) Then

                Me.SendPropertyChanging()

                If (Not (previousValue) Is Nothing) Then

                    Me._MW_IsJustOneTimeToSend1.Entity = Nothing

                    previousValue.BaseFormTemplates.Remove(Me)

                End If

                Me._MW_IsJustOneTimeToSend1.Entity = value

                If (Not (value) Is Nothing) Then

                    value.BaseFormTemplates.Add(Me)

                    Me._MW_IsJustOneTimeToSend = value.ID

                Else

                    Me._MW_IsJustOneTimeToSend = Nothing

                End If

                Me.SendPropertyChanged("MW_IsJustOneTimeToSend1")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Parent reference for the validation key; last of the eight parent references initialised in
    ''' the constructor.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_Validation_BaseFormTemplate", Storage:="_MW_Validation1", ThisKey:="MW_Validation", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MW_Validation1() As MW_Validation

        Get

            Return Me._MW_Validation1.Entity

        End Get

        Set(ByVal value As MW_Validation)

            Dim previousValue As MW_Validation = Me._MW_Validation1.Entity

            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_Validation1.HasLoadedOrAssignedValue = False)) Then

                Me.SendPropertyChanging()

                If (Not (previousValue) Is Nothing) Then

                    Me._MW_Validation1.Entity = Nothing

                    previousValue.BaseFormTemplates.Remove(Me)

                End If

                Me._MW_Validation1.Entity = value

                If (Not (value) Is Nothing) Then

                    value.BaseFormTemplates.Add(Me)

                    Me._MW_Validation = value.ID

                Else

                    ' Setting Nothing still leaves the reference marked as assigned, so the key
                    ' stays locked against direct writes.
                    Me._MW_Validation = Nothing

                End If

                Me.SendPropertyChanged("MW_Validation1")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Raised through SendPropertyChanging before any mapped value, parent reference or child
    ''' collection on this entity changes.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler _
       Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised after a scalar or parent reference change, carrying the property name. The attach and
    ''' detach handlers do not raise it.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler _
       Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable, so a derived class can hook every pending change. PropertyChangingEvent is the
    ''' delegate field behind the event; it is Nothing while no handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()

        ' With no listener attached, the call does nothing, so an entity outside any DataContext
        ' pays only this check.
        If (Me.PropertyChangingEvent IsNot Nothing) Then

            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)

        End If

    End Sub

    ''' <summary>
    ''' Unlike the changing event, each notice gets fresh arguments carrying the given name, so
    ''' listeners can tell which property changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])

        If (Me.PropertyChangedEvent IsNot Nothing) Then

            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))

        End If

    End Sub


    ' Attach handler for BaseFormHTMLs
    Private Sub attach_BaseFormHTMLs(ByVal entity As BaseFormHTML)

        ' Raised on this parent because its collection is about to change, so the tracker sees the
        ' parent as affected too.
        Me.SendPropertyChanging()

        ' The child's BaseFormTemplate1 reference is pointed back at this template, so the
        ' collection and the child's parent link agree.
        entity.BaseFormTemplate1 = Me

    End Sub

    ''' <summary>
    ''' Runs when a BaseFormHTML leaves the collection, including the removals made by Assign.
    ''' </summary>
    Private Sub detach_BaseFormHTMLs(ByVal entity As BaseFormHTML)

        Me.SendPropertyChanging()

        ' Clearing the back reference detaches the child from this template; the child's own
        ' setter decides what happens to its key.
        entity.BaseFormTemplate1 = Nothing

    End Sub


    ' Attach handler for BaseFormParamTemplates
    Private Sub attach_BaseFormParamTemplates(ByVal entity As BaseFormParamTemplate)

        ' Same notify-then-link steps as the BaseFormHTMLs handler.
        Me.SendPropertyChanging()

        entity.BaseFormTemplate1 = Me

    End Sub

    Private Sub detach_BaseFormParamTemplates(ByVal entity As BaseFormParamTemplate)

        Me.SendPropertyChanging()

        ' The removed parameter template loses its link to this template.
        entity.BaseFormTemplate1 = Nothing

    End Sub


    ' Attach handler for PersonelAgentBaseFormTemplateGroups
    Private Sub attach_PersonelAgentBaseFormTemplateGroups(ByVal entity As PersonelAgentBaseFormTemplateGroup)

        Me.SendPropertyChanging()

        ' The added row is linked back to this template.
        entity.BaseFormTemplate1 = Me

    End Sub

    Private Sub detach_PersonelAgentBaseFormTemplateGroups(ByVal entity As PersonelAgentBaseFormTemplateGroup)

        Me.SendPropertyChanging()

        ' The removed row is unlinked from this template.
        entity.BaseFormTemplate1 = Nothing

    End Sub


    ' Attach handler for BaseFormTemplateProjectStatuses
    Private Sub attach_BaseFormTemplateProjectStatuses(ByVal entity As BaseFormTemplateProjectStatuse)

        Me.SendPropertyChanging()

        ' The added project-status row now points at this template.
        entity.BaseFormTemplate1 = Me

    End Sub

    Private Sub detach_BaseFormTemplateProjectStatuses(ByVal entity As BaseFormTemplateProjectStatuse)

        Me.SendPropertyChanging()

        ' The removed project-status row no longer points here.
        entity.BaseFormTemplate1 = Nothing

    End Sub


    ' Attach handler for Announcements
    Private Sub attach_Announcements(ByVal entity As Announcement)

        Me.SendPropertyChanging()

        ' A newly added announcement is linked back to this template.
        entity.BaseFormTemplate1 = Me

    End Sub

    Private Sub detach_Announcements(ByVal entity As Announcement)

        Me.SendPropertyChanging()

        ' A removed announcement is unlinked from this template.
        entity.BaseFormTemplate1 = Nothing

    End Sub


    ' Attach handler for PrerequireBaseFormTemplates
    Private Sub attach_PrerequireBaseFormTemplates(ByVal entity As PrerequireBaseFormTemplate)

        Me.SendPropertyChanging()

        ' The added prerequisite row is linked back to this template.
        entity.BaseFormTemplate1 = Me

    End Sub

    Private Sub detach_PrerequireBaseFormTemplates(ByVal entity As PrerequireBaseFormTemplate)

        Me.SendPropertyChanging()

        ' The removed prerequisite row is unlinked.
        entity.BaseFormTemplate1 = Nothing

    End Sub


    ' Attach handler for RuleTemplateTasks
    Private Sub attach_RuleTemplateTasks(ByVal entity As RuleTemplateTask)

        Me.SendPropertyChanging()

        ' The added rule task is linked back to this template.
        entity.BaseFormTemplate1 = Me

    End Sub

    Private Sub detach_RuleTemplateTasks(ByVal entity As RuleTemplateTask)

        Me.SendPropertyChanging()

        ' The removed rule task is unlinked.
        entity.BaseFormTemplate1 = Nothing

    End Sub


    ' Attach handler for SettingFormBaseLimitations
    Private Sub attach_SettingFormBaseLimitations(ByVal entity As SettingFormBaseLimitation)

        Me.SendPropertyChanging()

        ' The added limitation row is linked back to this template.
        entity.BaseFormTemplate1 = Me

    End Sub

    Private Sub detach_SettingFormBaseLimitations(ByVal entity As SettingFormBaseLimitation)

        Me.SendPropertyChanging()

        ' The removed limitation row is unlinked.
        entity.BaseFormTemplate1 = Nothing

    End Sub


    ' Attach handler for ESISanadSettingSplits
    Private Sub attach_ESISanadSettingSplits(ByVal entity As ESISanadSettingSplit)

        Me.SendPropertyChanging()

        ' The added split row is linked back to this template.
        entity.BaseFormTemplate1 = Me

    End Sub

    Private Sub detach_ESISanadSettingSplits(ByVal entity As ESISanadSettingSplit)

        Me.SendPropertyChanging()

        ' The removed split row is unlinked.
        entity.BaseFormTemplate1 = Nothing

    End Sub


    ' Attach handler for BI_UnValidProjectNIDReasons
    Private Sub attach_BI_UnValidProjectNIDReasons(ByVal entity As BI_UnValidProjectNIDReason)

        Me.SendPropertyChanging()

        ' The added reason row is linked back to this template.
        entity.BaseFormTemplate1 = Me

    End Sub

    Private Sub detach_BI_UnValidProjectNIDReasons(ByVal entity As BI_UnValidProjectNIDReason)

        Me.SendPropertyChanging()

        ' The removed reason row is unlinked.
        entity.BaseFormTemplate1 = Nothing

    End Sub


    ' Attach handler for MemberCoreForms
    Private Sub attach_MemberCoreForms(ByVal entity As MemberCoreForm)

        Me.SendPropertyChanging()

        ' The added member form is linked back to this template.
        entity.BaseFormTemplate1 = Me

    End Sub

    Private Sub detach_MemberCoreForms(ByVal entity As MemberCoreForm)

        Me.SendPropertyChanging()

        ' The removed member form is unlinked.
        entity.BaseFormTemplate1 = Nothing

    End Sub


    ' Attach handler for BaseFormTemplateSettings
    Private Sub attach_BaseFormTemplateSettings(ByVal entity As BaseFormTemplateSetting)

        Me.SendPropertyChanging()

        ' The added setting row is linked back to this template.
        entity.BaseFormTemplate1 = Me

    End Sub

    Private Sub detach_BaseFormTemplateSettings(ByVal entity As BaseFormTemplateSetting)

        Me.SendPropertyChanging()

        ' The removed setting row is unlinked; this is the last of the twelve detach handlers.
        entity.BaseFormTemplate1 = Nothing

    End Sub

    ''' <summary>
    ''' Carries no Column attribute, so it is never loaded, saved or tracked. It raises no events,
    ''' and its value lasts only as long as this object.
    ''' </summary>
    Public Extra_HTMLCode As String

    ''' <summary>
    ''' Unmapped, like Extra_HTMLCode; any value is kept in memory only.
    ''' </summary>
    Public Extra_HTMLText As String

    ''' <summary>
    ''' Unmapped, so changing it neither marks the entity dirty nor reaches the database.
    ''' </summary>
    Public Extra_PersonelAgentReciever As String

End Class
