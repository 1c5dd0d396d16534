Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions

''' <summary>
''' One object is one row of dbo.MemberCoreForm. Only members marked with column or association
''' attributes are read and written; the public Extra_ fields are not.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreForm")> _
Public Class MemberCoreForm
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name serves every change notice. Listeners learn
    ''' that this object is about to change, not which member changes, so the change tracker can
    ''' copy its original values once before the first edit.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' This is not nullable, so in memory an unsaved form cannot be told apart from a saved row
    ''' whose ID is 0. All twelve child associations use this field as ThisKey, so their rows match
    ''' on it.
    ''' </summary>
    Private _ID As Decimal

    ''' <summary>
    ''' This is the owner key that mirrors the MemberCore1 reference. The MemberCore1 setter writes
    ''' this field directly, which skips the lock check in the MemberCore property.
    ''' </summary>
    Private _MemberCore As System.Nullable(Of Decimal)

    ''' <summary>
    ''' This is the key that mirrors BaseFormTemplate1. The BaseFormTemplate1 setter writes it
    ''' directly.
    ''' </summary>
    Private _BaseFormTemplate As System.Nullable(Of Decimal)

    ''' <summary>
    ''' This is SmallInt in the database and Short here, so the whole range from -32,768 to 32,767
    ''' round-trips. MW_MemberFormStatuse1 writes it when a status object is assigned.
    ''' </summary>
    Private _MW_MemberFormStatuse As System.Nullable(Of Short)

    Private _AdminComment As String

    ''' <summary>
    ''' The status time is kept as text, up to 250 characters. Database sorting and comparison on it
    ''' work by text order, not date order.
    ''' </summary>
    Private _StatuseDateAndTime As String

    ''' <summary>
    ''' FromDate and FormTime are separate text columns. Nothing in this class joins, parses or
    ''' checks them together.
    ''' </summary>
    Private _FromDate As String

    Private _FormTime As String

    Private _MemberComment As String

    ''' <summary>
    ''' This is free text of up to 250 characters. No reference here uses it, and it is not tied to
    ''' PersonelAgentReciever or PersonelAgent.
    ''' </summary>
    Private _OprationPersonelAgent As String

    ''' <summary>
    ''' The form number is text, so "7" and "07" are different values. This class enforces no
    ''' uniqueness or format on it.
    ''' </summary>
    Private _FormNumber As String

    ''' <summary>
    ''' The URL is stored as plain text. Nothing here checks that it is well formed or that it
    ''' points anywhere.
    ''' </summary>
    Private _FileFormUrl As String

    ''' <summary>
    ''' Nullable Integer matches the Int column exactly, so every Integer value and NULL round-trip
    ''' unchanged.
    ''' </summary>
    Private _CounterDay As System.Nullable(Of Integer)

    Private _OprationComment As String

    ''' <summary>
    ''' This is the key that mirrors the PersonelAgent reference. Its name differs from the
    ''' reference it serves, so search by the Storage and ThisKey strings rather than by name.
    ''' </summary>
    Private _PersonelAgentReciever As System.Nullable(Of Decimal)

    ''' <summary>
    ''' This holds another form's ID as a plain number. Nothing in this class loads that form or
    ''' keeps the two in step.
    ''' </summary>
    Private _MemberCoreFormParent As System.Nullable(Of Decimal)

    ''' <summary>
    ''' This is text of up to 50 characters. It is unrelated to the numeric ProjectNID key.
    ''' </summary>
    Private _NID As String

    Private _MW_MemberFormArchive As System.Nullable(Of Short)

    ''' <summary>
    ''' The column is Decimal(30,0), so at most 30 digits are stored, while the other keys allow 36.
    ''' </summary>
    Private _OfficeBase As System.Nullable(Of Decimal)

    ''' <summary>
    ''' This is the receiver key. MemberCore2 writes it, and it is held apart from _MemberCore.
    ''' </summary>
    Private _MemberCoreReciever As System.Nullable(Of Decimal)

    ''' <summary>
    ''' ProjectNID and ProjectNIDCopy are independent keys, each with its own reference. Setting one
    ''' never touches the other.
    ''' </summary>
    Private _ProjectNID As System.Nullable(Of Decimal)

    Private _ProjectNIDCopy As System.Nullable(Of Decimal)

    ''' <summary>
    ''' This is the key that mirrors MemberCoreActivitySanad1.
    ''' </summary>
    Private _MemberCoreActivitySanad As System.Nullable(Of Decimal)

    ''' <summary>
    ''' This is the key that mirrors MW_ControllerSelectionType1, stored as SmallInt.
    ''' </summary>
    Private _MW_ControllerSelectionType As System.Nullable(Of Short)

    ''' <summary>
    ''' This is text, held apart from the numeric PersonelControllerAssign. No code here keeps the
    ''' two consistent.
    ''' </summary>
    Private _UserControllerAssign As String

    ''' <summary>
    ''' The assignment time is held as text, so the database orders and compares it as a string.
    ''' </summary>
    Private _UserControllerDateTime As String

    ''' <summary>
    ''' The IP is plain text of up to 250 characters. Nothing here parses or validates it.
    ''' </summary>
    Private _UserControllerIP As String

    ''' <summary>
    ''' This key has no reference property, so setting it raises events only. No lock check applies
    ''' to it.
    ''' </summary>
    Private _PreController As System.Nullable(Of Decimal)

    Private _ResponseFormID As System.Nullable(Of Decimal)

    Private _FormIDToDo As System.Nullable(Of Decimal)

    Private _PersonelControllerAssign As System.Nullable(Of Decimal)

    ''' <summary>
    ''' This field is set once in the constructor. The collection property setters below copy into
    ''' it rather than replacing it.
    ''' </summary>
    Private _MemberCoreFormHTMLs As EntitySet(Of MemberCoreFormHTML)

    Private _MemberCoreMassages As EntitySet(Of MemberCoreMassage)

    Private _DisjunctionCores As EntitySet(Of DisjunctionCore)

    Private _MemberCoreFormParams As EntitySet(Of MemberCoreFormParam)

    Private _PlanDesignProjectNIDs As EntitySet(Of PlanDesignProjectNID)

    Private _ControllerMemberCoreActivityRequestConfirmToPays As EntitySet(Of ControllerMemberCoreActivityRequestConfirmToPay)

    Private _ControllerMemberCoreActivityRequestToPays As EntitySet(Of ControllerMemberCoreActivityRequestToPay)

    Private _ControllerMemberCoreActivityRequestTotalListToPays As EntitySet(Of ControllerMemberCoreActivityRequestTotalListToPay)

    Private _MemberCoreFiles As EntitySet(Of MemberCoreFile)

    Private _MemberCoreFileHistories As EntitySet(Of MemberCoreFileHistory)

    Private _BookTechFormTitles As EntitySet(Of BookTechFormTitle)

    Private _ProjectNIDContracts As EntitySet(Of ProjectNIDContract)

    Private _MW_ControllerSelectionType1 As EntityRef(Of MW_ControllerSelectionType)

    Private _MW_MemberFormArchive1 As EntityRef(Of MW_MemberFormArchive)

    Private _MW_MemberFormStatuse1 As EntityRef(Of MW_MemberFormStatuse)

    Private _OfficeBase1 As EntityRef(Of OfficeBase)

    Private _PersonelAgent As EntityRef(Of PersonelAgent)

    Private _ProjectNIDCopy1 As EntityRef(Of ProjectNIDCopy)

    Private _ProjectNID1 As EntityRef(Of ProjectNID)

    ''' <summary>
    ''' _MemberCore1 and _MemberCore2 have the same target type but track different keys. Each one
    ''' loads and locks on its own.
    ''' </summary>
    Private _MemberCore1 As EntityRef(Of MemberCore)

    Private _MemberCore2 As EntityRef(Of MemberCore)

    Private _MemberCoreActivitySanad1 As EntityRef(Of MemberCoreActivitySanad)

    Private _BaseFormTemplate1 As EntityRef(Of BaseFormTemplate)

    ''' <summary>
    ''' The constructor sets up every child set and reference, so none of them is Nothing even on a
    ''' form that has not been saved.
    ''' </summary>
    Public Sub New()
        ' Each child set is built with the two handlers that keep the child's back-reference in
        ' step. Adding a row sets its MemberCoreForm1 to this form, and removing it sets that to
        ' Nothing.
        Me._MemberCoreFormHTMLs = New EntitySet(Of MemberCoreFormHTML)(AddressOf Me.attach_MemberCoreFormHTMLs, AddressOf Me.detach_MemberCoreFormHTMLs)
        ' The messages set is given its own handler pair, built the same way as the HTML set above
        ' it.
        Me._MemberCoreMassages = New EntitySet(Of MemberCoreMassage)(AddressOf Me.attach_MemberCoreMassages, AddressOf Me.detach_MemberCoreMassages)
        Me._DisjunctionCores = New EntitySet(Of DisjunctionCore)(AddressOf Me.attach_DisjunctionCores, AddressOf Me.detach_DisjunctionCores)
        Me._MemberCoreFormParams = New EntitySet(Of MemberCoreFormParam)(AddressOf Me.attach_MemberCoreFormParams, AddressOf Me.detach_MemberCoreFormParams)
        Me._PlanDesignProjectNIDs = New EntitySet(Of PlanDesignProjectNID)(AddressOf Me.attach_PlanDesignProjectNIDs, AddressOf Me.detach_PlanDesignProjectNIDs)
        ' The three payment request sets each get a distinct pair of handlers. Changing one pair
        ' leaves the other two as they are.
        Me._ControllerMemberCoreActivityRequestConfirmToPays = New EntitySet(Of ControllerMemberCoreActivityRequestConfirmToPay)(AddressOf Me.attach_ControllerMemberCoreActivityRequestConfirmToPays, AddressOf Me.detach_ControllerMemberCoreActivityRequestConfirmToPays)
        Me._ControllerMemberCoreActivityRequestToPays = New EntitySet(Of ControllerMemberCoreActivityRequestToPay)(AddressOf Me.attach_ControllerMemberCoreActivityRequestToPays, AddressOf Me.detach_ControllerMemberCoreActivityRequestToPays)
        Me._ControllerMemberCoreActivityRequestTotalListToPays = New EntitySet(Of ControllerMemberCoreActivityRequestTotalListToPay)(AddressOf Me.attach_ControllerMemberCoreActivityRequestTotalListToPays, AddressOf Me.detach_ControllerMemberCoreActivityRequestTotalListToPays)
        ' The files and file histories are separate sets. A row moved from one to the other goes
        ' through the first set's detach and then the second set's attach.
        Me._MemberCoreFiles = New EntitySet(Of MemberCoreFile)(AddressOf Me.attach_MemberCoreFiles, AddressOf Me.detach_MemberCoreFiles)
        Me._MemberCoreFileHistories = New EntitySet(Of MemberCoreFileHistory)(AddressOf Me.attach_MemberCoreFileHistories, AddressOf Me.detach_MemberCoreFileHistories)
        Me._BookTechFormTitles = New EntitySet(Of BookTechFormTitle)(AddressOf Me.attach_BookTechFormTitles, AddressOf Me.detach_BookTechFormTitles)
        Me._ProjectNIDContracts = New EntitySet(Of ProjectNIDContract)(AddressOf Me.attach_ProjectNIDContracts, AddressOf Me.detach_ProjectNIDContracts)
        ' References start empty, with nothing loaded or assigned. That is what lets the key
        ' setters, such as MW_ControllerSelectionType, be changed before a reference is used.
        Me._MW_ControllerSelectionType1 = New EntityRef(Of MW_ControllerSelectionType)()
        ' Each reference below starts with nothing loaded or assigned. This is the state in which
        ' the matching key property accepts any value.
        Me._MW_MemberFormArchive1 = New EntityRef(Of MW_MemberFormArchive)()
        Me._MW_MemberFormStatuse1 = New EntityRef(Of MW_MemberFormStatuse)()
        Me._OfficeBase1 = New EntityRef(Of OfficeBase)()
        Me._PersonelAgent = New EntityRef(Of PersonelAgent)()
        Me._ProjectNIDCopy1 = New EntityRef(Of ProjectNIDCopy)()
        Me._ProjectNID1 = New EntityRef(Of ProjectNID)()
        ' Loading _MemberCore1 locks only the MemberCore key. MemberCoreReciever stays settable
        ' until _MemberCore2 is read or assigned.
        Me._MemberCore1 = New EntityRef(Of MemberCore)()
        Me._MemberCore2 = New EntityRef(Of MemberCore)()
        Me._MemberCoreActivitySanad1 = New EntityRef(Of MemberCoreActivitySanad)()
        Me._BaseFormTemplate1 = New EntityRef(Of BaseFormTemplate)()
    End Sub

    ''' <summary>
    ''' The database assigns the identity value. AutoSync.OnInsert reads it back after the insert,
    ''' so a new form reads 0 until changes are submitted. The column allows 36 digits, but Decimal
    ''' holds at most about 7.9e28, so larger stored values cannot be read into this property.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            ' The getter returns the field as it is. Before the first insert it is the default 0,
            ' after which the synced value replaces it.
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' The events fire only on a real change. Assigning the same value again raises nothing
            ' and leaves the object unmarked.
            If ((Me._ID = value) _
                        = False) Then
                ' Decimal equality compares numeric value. With 5 stored, assigning 5.0 counts as
                ' no change, so none of these three steps runs even though the scale differs.
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(36,0) has no fractional digits, so a fraction such as 4.5 set here cannot be stored
    ''' exactly as written.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")> _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            ' The getter never touches _MemberCore1. Reading the key does not load the related
            ' MemberCore and does not lock this property.
            Return Me._MemberCore
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Nullable equality treats Nothing as equal only to Nothing. Moving from Nothing to 0
            ' is a change.
            If (Me._MemberCore.Equals(value) = False) Then
                ' Once the related MemberCore has been read or assigned, this key can no longer be
                ' set directly and the setter throws. Otherwise the key and the loaded object
                ' could point at different rows. Change the link through MemberCore1 instead,
                ' which writes both. A new form has nothing loaded, so the key can be set freely
                ' until MemberCore1 is touched.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    ' The lock test comes after the equality test. Assigning the key it already
                    ' holds, such as 12 when 12 is stored, passes even with MemberCore1 loaded. A
                    ' different value throws before any event fires and leaves the field
                    ' untouched.
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This key is locked by BaseFormTemplate1 in the same way that MemberCore is locked by
    ''' MemberCore1.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BaseFormTemplate", DbType:="Decimal(36,0)")> _
    Public Property BaseFormTemplate() As System.Nullable(Of Decimal)
        Get
            Return Me._BaseFormTemplate
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._BaseFormTemplate.Equals(value) = False) Then
                ' A single read of BaseFormTemplate1 that returns the template counts as loaded.
                ' Code that reads the template and then sets this key therefore throws here. To
                ' change the link in that case, assign BaseFormTemplate1 instead.
                If Me._BaseFormTemplate1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._BaseFormTemplate = value
                Me.SendPropertyChanged("BaseFormTemplate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberFormStatuse", DbType:="SmallInt")> _
    Public Property MW_MemberFormStatuse() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberFormStatuse
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' With Nothing stored, assigning 0 counts as a change. With 2 stored, assigning 2 does
            ' nothing, and no lock check runs.
            If (Me._MW_MemberFormStatuse.Equals(value) = False) Then
                If Me._MW_MemberFormStatuse1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_MemberFormStatuse = value
                Me.SendPropertyChanged("MW_MemberFormStatuse")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column holds at most 2,500 characters. MemberComment and OprationComment have the same
    ''' limit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AdminComment", DbType:="NVarChar(2500)")> _
    Public Property AdminComment() As String
        Get
            ' A value read from the database can be Nothing when the column holds NULL. Callers
            ' must allow for that, since no default is supplied here.
            Return Me._AdminComment
        End Get
        Set(ByVal value As String)
            ' String.Equals treats Nothing and an empty string as different. Replacing one with
            ' the other counts as a change and is saved.
            If (String.Equals(Me._AdminComment, value) = False) Then
                Me.SendPropertyChanging()
                Me._AdminComment = value
                Me.SendPropertyChanged("AdminComment")
            End If
        End Set
    End Property

    ''' <summary>
    ''' No parsing happens, so any text up to the column length is accepted in memory. The
    ''' 250-character limit is not checked before the value reaches the database.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StatuseDateAndTime", DbType:="NVarChar(250)")> _
    Public Property StatuseDateAndTime() As String
        Get
            Return Me._StatuseDateAndTime
        End Get
        Set(ByVal value As String)
            ' The comparison is ordinal and case-sensitive. Changing only letter case or adding a
            ' trailing space counts as a change and is saved.
            If (String.Equals(Me._StatuseDateAndTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._StatuseDateAndTime = value
                Me.SendPropertyChanged("StatuseDateAndTime")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The date is stored as text, up to 50 characters, so range filters on it compare strings.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromDate", DbType:="NVarChar(50)")> _
    Public Property FromDate() As String
        Get
            Return Me._FromDate
        End Get
        Set(ByVal value As String)
            ' Two texts that name the same date in different spellings are not equal here, so they
            ' count as a change.
            If (String.Equals(Me._FromDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._FromDate = value
                Me.SendPropertyChanged("FromDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is stored as text of up to 50 characters, with the same ordinal change test as
    ''' FromDate.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FormTime", DbType:="NVarChar(50)")> _
    Public Property FormTime() As String
        Get
            Return Me._FormTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FormTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._FormTime = value
                Me.SendPropertyChanged("FormTime")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberComment", DbType:="NVarChar(2500)")> _
    Public Property MemberComment() As String
        Get
            Return Me._MemberComment
        End Get
        Set(ByVal value As String)
            ' A comment that differs only by case or by whitespace is treated as new text and
            ' raises both events.
            If (String.Equals(Me._MemberComment, value) = False) Then
                Me.SendPropertyChanging()
                Me._MemberComment = value
                Me.SendPropertyChanged("MemberComment")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Setting this text does not touch the PersonelAgent reference or its key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OprationPersonelAgent", DbType:="NVarChar(250)")> _
    Public Property OprationPersonelAgent() As String
        Get
            Return Me._OprationPersonelAgent
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._OprationPersonelAgent, value) = False) Then
                Me.SendPropertyChanging()
                Me._OprationPersonelAgent = value
                Me.SendPropertyChanged("OprationPersonelAgent")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FormNumber", DbType:="NVarChar(250)")> _
    Public Property FormNumber() As String
        Get
            Return Me._FormNumber
        End Get
        Set(ByVal value As String)
            ' "A1" replacing "a1" counts as a change because the test is case-sensitive.
            If (String.Equals(Me._FormNumber, value) = False) Then
                Me.SendPropertyChanging()
                Me._FormNumber = value
                Me.SendPropertyChanged("FormNumber")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FileFormUrl", DbType:="NVarChar(250)")> _
    Public Property FileFormUrl() As String
        Get
            Return Me._FileFormUrl
        End Get
        Set(ByVal value As String)
            ' Nothing checks whether the text is a reachable address. Any string, including an
            ' empty one, is stored as given.
            If (String.Equals(Me._FileFormUrl, value) = False) Then
                Me.SendPropertyChanging()
                Me._FileFormUrl = value
                Me.SendPropertyChanged("FileFormUrl")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CounterDay", DbType:="Int")> _
    Public Property CounterDay() As System.Nullable(Of Integer)
        Get
            Return Me._CounterDay
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            ' With Nothing stored, assigning 0 raises both events. With 3 stored, assigning 3
            ' raises nothing. No reference is tied to this column, so no lock applies.
            If (Me._CounterDay.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CounterDay = value
                Me.SendPropertyChanged("CounterDay")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OprationComment", DbType:="NVarChar(2500)")> _
    Public Property OprationComment() As String
        Get
            Return Me._OprationComment
        End Get
        Set(ByVal value As String)
            ' This has the same 2,500-character column and ordinal comparison as AdminComment.
            If (String.Equals(Me._OprationComment, value) = False) Then
                Me.SendPropertyChanging()
                Me._OprationComment = value
                Me.SendPropertyChanged("OprationComment")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This column is Decimal(18,0), narrower than the other keys, so it holds at most 18 digits.
    ''' It is also the key behind the PersonelAgent reference and is locked once that reference is
    ''' set.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PersonelAgentReciever", DbType:="Decimal(18,0)")> _
    Public Property PersonelAgentReciever() As System.Nullable(Of Decimal)
        Get
            ' Reading the key does not load PersonelAgent, so it leaves this property settable.
            Return Me._PersonelAgentReciever
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._PersonelAgentReciever.Equals(value) = False) Then
                ' The lock comes from _PersonelAgent, a field whose name does not match this
                ' property. Reading the PersonelAgent property once is enough to make any new
                ' value here throw.
                If Me._PersonelAgent.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._PersonelAgentReciever = value
                Me.SendPropertyChanged("PersonelAgentReciever")
            End If
        End Set
    End Property

    ''' <summary>
    ''' No reference property in this class uses this key, so setting it never throws and updates no
    ''' other object. The same holds for PreController, ResponseFormID, FormIDToDo and
    ''' PersonelControllerAssign.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreFormParent", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreFormParent() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreFormParent
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' This setter has no lock step, so setting a parent form's ID succeeds whatever has
            ' been loaded.
            If (Me._MemberCoreFormParent.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MemberCoreFormParent = value
                Me.SendPropertyChanged("MemberCoreFormParent")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NID", DbType:="NVarChar(50)")> _
    Public Property NID() As String
        Get
            Return Me._NID
        End Get
        Set(ByVal value As String)
            ' The NID text goes through the ordinal comparison. It has no link to ProjectNID1 or
            ' to the ProjectNID key.
            If (String.Equals(Me._NID, value) = False) Then
                Me.SendPropertyChanging()
                Me._NID = value
                Me.SendPropertyChanged("NID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This key is locked by MW_MemberFormArchive1.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberFormArchive", DbType:="SmallInt")> _
    Public Property MW_MemberFormArchive() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberFormArchive
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_MemberFormArchive.Equals(value) = False) Then
                ' Once MW_MemberFormArchive1 has been read or assigned, move the form between
                ' archives through that reference. Setting this key directly throws.
                If Me._MW_MemberFormArchive1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_MemberFormArchive = value
                Me.SendPropertyChanged("MW_MemberFormArchive")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The column is Decimal(30,0). This is the key behind OfficeBase1 and is locked once that
    ''' reference is loaded or assigned.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OfficeBase", DbType:="Decimal(30,0)")> _
    Public Property OfficeBase() As System.Nullable(Of Decimal)
        Get
            ' The getter returns the stored key only. The related OfficeBase is reached through
            ' OfficeBase1.
            Return Me._OfficeBase
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._OfficeBase.Equals(value) = False) Then
                ' The check looks at _OfficeBase1 rather than at this field, so a loaded office
                ' locks the key even when the loaded office is Nothing.
                If Me._OfficeBase1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._OfficeBase = value
                Me.SendPropertyChanged("OfficeBase")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the receiver key behind MemberCore2. It is separate from MemberCore, which is the
    ''' key behind MemberCore1.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreReciever", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreReciever() As System.Nullable(Of Decimal)
        Get
            ' The receiver key reads independently of MemberCore. The two keys may hold the same
            ' value or different values.
            Return Me._MemberCoreReciever
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._MemberCoreReciever.Equals(value) = False) Then
                ' The lock is tied to MemberCore2 only. Loading MemberCore1 does not block changes
                ' here.
                If Me._MemberCore2.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MemberCoreReciever = value
                Me.SendPropertyChanged("MemberCoreReciever")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This numeric key is locked by ProjectNID1 and is independent of ProjectNIDCopy.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNID", DbType:="Decimal(36,0)")> _
    Public Property ProjectNID() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNID
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._ProjectNID.Equals(value) = False) Then
                ' ProjectNID1 being loaded, even once, makes any different value here throw.
                If Me._ProjectNID1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._ProjectNID = value
                Me.SendPropertyChanged("ProjectNID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This key is locked by ProjectNIDCopy1, a separate reference from ProjectNID1.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNIDCopy", DbType:="Decimal(36,0)")> _
    Public Property ProjectNIDCopy() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNIDCopy
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._ProjectNIDCopy.Equals(value) = False) Then
                If Me._ProjectNIDCopy1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._ProjectNIDCopy = value
                Me.SendPropertyChanged("ProjectNIDCopy")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This key is locked by MemberCoreActivitySanad1.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreActivitySanad", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreActivitySanad() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreActivitySanad
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._MemberCoreActivitySanad.Equals(value) = False) Then
                If Me._MemberCoreActivitySanad1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MemberCoreActivitySanad = value
                Me.SendPropertyChanged("MemberCoreActivitySanad")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The SmallInt key is locked by MW_ControllerSelectionType1. It follows the same pattern as
    ''' the status and archive keys.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_ControllerSelectionType", DbType:="SmallInt")> _
    Public Property MW_ControllerSelectionType() As System.Nullable(Of Short)
        Get
            Return Me._MW_ControllerSelectionType
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_ControllerSelectionType.Equals(value) = False) Then
                If Me._MW_ControllerSelectionType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_ControllerSelectionType = value
                Me.SendPropertyChanged("MW_ControllerSelectionType")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is text and carries no lock. Setting it never changes PersonelControllerAssign.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserControllerAssign", DbType:="NVarChar(250)")> _
    Public Property UserControllerAssign() As String
        Get
            Return Me._UserControllerAssign
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._UserControllerAssign, value) = False) Then
                Me.SendPropertyChanging()
                Me._UserControllerAssign = value
                Me.SendPropertyChanged("UserControllerAssign")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is time as text. Its ordering in queries is string order.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserControllerDateTime", DbType:="NVarChar(250)")> _
    Public Property UserControllerDateTime() As String
        Get
            Return Me._UserControllerDateTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._UserControllerDateTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._UserControllerDateTime = value
                Me.SendPropertyChanged("UserControllerDateTime")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is free text of up to 250 characters, with no format check.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserControllerIP", DbType:="NVarChar(250)")> _
    Public Property UserControllerIP() As String
        Get
            Return Me._UserControllerIP
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._UserControllerIP, value) = False) Then
                Me.SendPropertyChanging()
                Me._UserControllerIP = value
                Me.SendPropertyChanged("UserControllerIP")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Like the other keys that have no reference, this one raises events and nothing else.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PreController", DbType:="Decimal(36,0)")> _
    Public Property PreController() As System.Nullable(Of Decimal)
        Get
            Return Me._PreController
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._PreController.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._PreController = value
                Me.SendPropertyChanged("PreController")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This holds a form ID as a plain number. No reference here loads the form it names.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ResponseFormID", DbType:="Decimal(36,0)")> _
    Public Property ResponseFormID() As System.Nullable(Of Decimal)
        Get
            Return Me._ResponseFormID
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._ResponseFormID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ResponseFormID = value
                Me.SendPropertyChanged("ResponseFormID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is a bare number. Nothing in this class resolves it to a form or checks it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FormIDToDo", DbType:="Decimal(36,0)")> _
    Public Property FormIDToDo() As System.Nullable(Of Decimal)
        Get
            Return Me._FormIDToDo
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._FormIDToDo.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._FormIDToDo = value
                Me.SendPropertyChanged("FormIDToDo")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nothing here links this to UserControllerAssign. Each is set on its own.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PersonelControllerAssign", DbType:="Decimal(36,0)")> _
    Public Property PersonelControllerAssign() As System.Nullable(Of Decimal)
        Get
            Return Me._PersonelControllerAssign
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._PersonelControllerAssign.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._PersonelControllerAssign = value
                Me.SendPropertyChanged("PersonelControllerAssign")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The rows in the set are those whose MemberCoreForm column equals this form's ID. The other
    ''' child sets below are linked the same way.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreForm_MemberCoreFormHTML", Storage:="_MemberCoreFormHTMLs", ThisKey:="ID", OtherKey:="MemberCoreForm")> _
    Public Property MemberCoreFormHTMLs() As EntitySet(Of MemberCoreFormHTML)
        Get
            ' The same set object comes back on every call. On a form read through a DataContext,
            ' its rows are fetched when it is first enumerated unless they were loaded up front.
            Return Me._MemberCoreFormHTMLs
        End Get
        Set(ByVal value As EntitySet(Of MemberCoreFormHTML))
            ' Assign replaces the contents of the existing set rather than the set itself, so the
            ' attach and detach handlers stay in place. Each item added runs
            ' attach_MemberCoreFormHTMLs, and each item removed runs detach_MemberCoreFormHTMLs.
            Me._MemberCoreFormHTMLs.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' The association is keyed ID to MemberCoreForm, like the HTML set. This setter copies rows
    ''' into the existing set.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreForm_MemberCoreMassage", Storage:="_MemberCoreMassages", ThisKey:="ID", OtherKey:="MemberCoreForm")> _
    Public Property MemberCoreMassages() As EntitySet(Of MemberCoreMassage)
        Get
            Return Me._MemberCoreMassages
        End Get
        Set(ByVal value As EntitySet(Of MemberCoreMassage))
            Me._MemberCoreMassages.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' The Assign call keeps the constructor's handlers, so each row copied in is re-pointed at
    ''' this form.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreForm_DisjunctionCore", Storage:="_DisjunctionCores", ThisKey:="ID", OtherKey:="MemberCoreForm")> _
    Public Property DisjunctionCores() As EntitySet(Of DisjunctionCore)
        Get
            Return Me._DisjunctionCores
        End Get
        Set(ByVal value As EntitySet(Of DisjunctionCore))
            Me._DisjunctionCores.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreForm_MemberCoreFormParam", Storage:="_MemberCoreFormParams", ThisKey:="ID", OtherKey:="MemberCoreForm")> _
    Public Property MemberCoreFormParams() As EntitySet(Of MemberCoreFormParam)
        Get
            Return Me._MemberCoreFormParams
        End Get
        Set(ByVal value As EntitySet(Of MemberCoreFormParam))
            Me._MemberCoreFormParams.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' The rows match on the child's MemberCoreForm column against this form's ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreForm_PlanDesignProjectNID", Storage:="_PlanDesignProjectNIDs", ThisKey:="ID", OtherKey:="MemberCoreForm")> _
    Public Property PlanDesignProjectNIDs() As EntitySet(Of PlanDesignProjectNID)
        Get
            Return Me._PlanDesignProjectNIDs
        End Get
        Set(ByVal value As EntitySet(Of PlanDesignProjectNID))
            Me._PlanDesignProjectNIDs.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' This payment set and the next two are separate associations. A row in one is not added to
    ''' the others.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreForm_ControllerMemberCoreActivityRequestConfirmToPay", Storage:="_ControllerMemberCoreActivityRequestConfirmToPays", ThisKey:="ID", OtherKey:="MemberCoreForm")> _
    Public Property ControllerMemberCoreActivityRequestConfirmToPays() As EntitySet(Of ControllerMemberCoreActivityRequestConfirmToPay)
        Get
            Return Me._ControllerMemberCoreActivityRequestConfirmToPays
        End Get
        Set(ByVal value As EntitySet(Of ControllerMemberCoreActivityRequestConfirmToPay))
            Me._ControllerMemberCoreActivityRequestConfirmToPays.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreForm_ControllerMemberCoreActivityRequestToPay", Storage:="_ControllerMemberCoreActivityRequestToPays", ThisKey:="ID", OtherKey:="MemberCoreForm")> _
    Public Property ControllerMemberCoreActivityRequestToPays() As EntitySet(Of ControllerMemberCoreActivityRequestToPay)
        Get
            Return Me._ControllerMemberCoreActivityRequestToPays
        End Get
        Set(ByVal value As EntitySet(Of ControllerMemberCoreActivityRequestToPay))
            Me._ControllerMemberCoreActivityRequestToPays.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreForm_ControllerMemberCoreActivityRequestTotalListToPay", Storage:="_ControllerMemberCoreActivityRequestTotalListToPays", ThisKey:="ID", OtherKey:="MemberCoreForm")> _
    Public Property ControllerMemberCoreActivityRequestTotalListToPays() As EntitySet(Of ControllerMemberCoreActivityRequestTotalListToPay)
        Get
            Return Me._ControllerMemberCoreActivityRequestTotalListToPays
        End Get
        Set(ByVal value As EntitySet(Of ControllerMemberCoreActivityRequestTotalListToPay))
            Me._ControllerMemberCoreActivityRequestTotalListToPays.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Files and file histories are linked to this form by the same key, but they are kept in
    ''' different sets.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreForm_MemberCoreFile", Storage:="_MemberCoreFiles", ThisKey:="ID", OtherKey:="MemberCoreForm")> _
    Public Property MemberCoreFiles() As EntitySet(Of MemberCoreFile)
        Get
            Return Me._MemberCoreFiles
        End Get
        Set(ByVal value As EntitySet(Of MemberCoreFile))
            Me._MemberCoreFiles.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreForm_MemberCoreFileHistory", Storage:="_MemberCoreFileHistories", ThisKey:="ID", OtherKey:="MemberCoreForm")> _
    Public Property MemberCoreFileHistories() As EntitySet(Of MemberCoreFileHistory)
        Get
            Return Me._MemberCoreFileHistories
        End Get
        Set(ByVal value As EntitySet(Of MemberCoreFileHistory))
            Me._MemberCoreFileHistories.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' The BookTechFormTitles rows are linked through ID and MemberCoreForm, the same as the other
    ''' child sets.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreForm_BookTechFormTitle", Storage:="_BookTechFormTitles", ThisKey:="ID", OtherKey:="MemberCoreForm")> _
    Public Property BookTechFormTitles() As EntitySet(Of BookTechFormTitle)
        Get
            Return Me._BookTechFormTitles
        End Get
        Set(ByVal value As EntitySet(Of BookTechFormTitle))
            Me._BookTechFormTitles.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' This is the last child set. Its Assign copies rows in and runs the contract attach handler
    ''' for each row added.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreForm_ProjectNIDContract", Storage:="_ProjectNIDContracts", ThisKey:="ID", OtherKey:="MemberCoreForm")> _
    Public Property ProjectNIDContracts() As EntitySet(Of ProjectNIDContract)
        Get
            Return Me._ProjectNIDContracts
        End Get
        Set(ByVal value As EntitySet(Of ProjectNIDContract))
            Me._ProjectNIDContracts.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' IsForeignKey means this side holds the key. ThisKey names the MW_ControllerSelectionType
    ''' property, which is the one locked once this reference has a value.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ControllerSelectionType_MemberCoreForm", Storage:="_MW_ControllerSelectionType1", ThisKey:="MW_ControllerSelectionType", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_ControllerSelectionType1() As MW_ControllerSelectionType
        Get
            ' On a form read through a DataContext, reading Entity may fetch the related row.
            ' After that, the key setter MW_ControllerSelectionType throws on any new value.
            Return Me._MW_ControllerSelectionType1.Entity
        End Get
        Set(ByVal value As MW_ControllerSelectionType)
            ' Reading the old value goes through Entity, so a not-yet-loaded parent is fetched
            ' here. The form can then be taken out of that parent's list.
            Dim previousValue As MW_ControllerSelectionType = Me._MW_ControllerSelectionType1.Entity
            ' The second test lets an assignment go through even when the value looks unchanged,
            ' as long as the reference is not yet loaded or assigned. The reference is then marked
            ' assigned and the key column is written. Assigning Nothing to a fresh form therefore
            ' still sets MW_ControllerSelectionType to Nothing.
            If (Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_ControllerSelectionType1.HasLoadedOrAssignedValue = False) Then
                Me.SendPropertyChanging()
                ' The reference is cleared before removing this form from the old parent's list.
                ' If that removal sets this reference back to Nothing, the nested call finds no
                ' change and returns, so it cannot loop.
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_ControllerSelectionType1.Entity = Nothing
                    previousValue.MemberCoreForms.Remove(Me)
                End If
                ' The new entity is stored before adding this form to its collection. An add that
                ' assigns this reference again then finds an equal value and stops, so it cannot
                ' recurse.
                Me._MW_ControllerSelectionType1.Entity = value
                If (Not (value) Is Nothing) Then
                    ' Example: on a form with no type, assigning an entity whose ID is 3 finds no
                    ' previous value and so removes nothing. The reference then holds the entity,
                    ' the form is added to its MemberCoreForms, and the key becomes 3.
                    value.MemberCoreForms.Add(Me)
                    ' The key is written to the backing field, not through the
                    ' MW_ControllerSelectionType property. The reference now has an assigned
                    ' value, so that property's setter would throw
                    ' ForeignKeyReferenceAlreadyHasValueException.
                    Me._MW_ControllerSelectionType = value.ID
                Else
                    ' Clearing the reference also clears the key column, so the saved row holds
                    ' NULL here rather than the old ID.
                    Me._MW_ControllerSelectionType = Nothing
                End If
                ' Only the reference name is reported. Listeners watching the key property
                ' MW_ControllerSelectionType get no PropertyChanged event when the link changes
                ' this way.
                Me.SendPropertyChanged("MW_ControllerSelectionType1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberFormArchive_MemberCoreForm", Storage:="_MW_MemberFormArchive1", ThisKey:="MW_MemberFormArchive", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_MemberFormArchive1() As MW_MemberFormArchive
        Get
            Return Me._MW_MemberFormArchive1.Entity
        End Get
        Set(ByVal value As MW_MemberFormArchive)
            Dim previousValue As MW_MemberFormArchive = Me._MW_MemberFormArchive1.Entity
            ' Object.Equals first tests for the same instance and for Nothing, then calls the
            ' entity's own Equals. Two different instances can therefore still pass as equal.
            If (Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_MemberFormArchive1.HasLoadedOrAssignedValue = False) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberFormArchive1.Entity = Nothing
                    ' Example: moving from archive 1 to archive 2 takes the form out of archive
                    ' 1's MemberCoreForms here. The code below adds it to archive 2's list and
                    ' changes the key from 1 to 2.
                    previousValue.MemberCoreForms.Remove(Me)
                End If
                Me._MW_MemberFormArchive1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreForms.Add(Me)
                    Me._MW_MemberFormArchive = value.ID
                Else
                    ' Example: assigning Nothing to a form in archive 4 removes it from archive
                    ' 4's list, leaves the reference empty but assigned, and sets the key to
                    ' Nothing.
                    Me._MW_MemberFormArchive = Nothing
                End If
                Me.SendPropertyChanged("MW_MemberFormArchive1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberFormStatuse_MemberCoreForm", Storage:="_MW_MemberFormStatuse1", ThisKey:="MW_MemberFormStatuse", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_MemberFormStatuse1() As MW_MemberFormStatuse
        Get
            Return Me._MW_MemberFormStatuse1.Entity
        End Get
        Set(ByVal value As MW_MemberFormStatuse)
            Dim previousValue As MW_MemberFormStatuse = Me._MW_MemberFormStatuse1.Entity
            ' If the reference is already loaded and the same status is assigned again, the block
            ' is skipped. No event fires and no list is touched.
            If (Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_MemberFormStatuse1.HasLoadedOrAssignedValue = False) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_MemberFormStatuse1.Entity = Nothing
                    previousValue.MemberCoreForms.Remove(Me)
                End If
                Me._MW_MemberFormStatuse1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreForms.Add(Me)
                    ' The key is copied from the status entity's ID at the moment of assignment. A
                    ' later change to that entity's ID is not carried over here.
                    Me._MW_MemberFormStatuse = value.ID
                Else
                    Me._MW_MemberFormStatuse = Nothing
                End If
                Me.SendPropertyChanged("MW_MemberFormStatuse1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OfficeBase_MemberCoreForm", Storage:="_OfficeBase1", ThisKey:="OfficeBase", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property OfficeBase1() As OfficeBase
        Get
            Return Me._OfficeBase1.Entity
        End Get
        Set(ByVal value As OfficeBase)
            Dim previousValue As OfficeBase = Me._OfficeBase1.Entity
            ' The reference must be loaded before a re-assignment of the same office is skipped.
            ' On a fresh form, assigning Nothing still runs the block.
            If (Object.Equals(previousValue, value) = False) _
                        OrElse (Me._OfficeBase1.HasLoadedOrAssignedValue = False) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._OfficeBase1.Entity = Nothing
                    previousValue.MemberCoreForms.Remove(Me)
                End If
                Me._OfficeBase1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreForms.Add(Me)
                    ' OfficeBase is Decimal(30,0), so the saved key is limited to 30 digits
                    ' however the office's ID is held.
                    Me._OfficeBase = value.ID
                Else
                    Me._OfficeBase = Nothing
                End If
                Me.SendPropertyChanged("OfficeBase1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="PersonelAgent_MemberCoreForm", Storage:="_PersonelAgent", ThisKey:="PersonelAgentReciever", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property PersonelAgent() As PersonelAgent
        Get
            Return Me._PersonelAgent.Entity
        End Get
        Set(ByVal value As PersonelAgent)
            Dim previousValue As PersonelAgent = Me._PersonelAgent.Entity
            ' The reference and its key have unrelated names: this setter writes
            ' _PersonelAgentReciever.
            If (Object.Equals(previousValue, value) = False) _
                        OrElse (Me._PersonelAgent.HasLoadedOrAssignedValue = False) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._PersonelAgent.Entity = Nothing
                    previousValue.MemberCoreForms.Remove(Me)
                End If
                Me._PersonelAgent.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreForms.Add(Me)
                    ' The receiver key is set from the agent's ID. The column is Decimal(18,0), so
                    ' IDs longer than 18 digits cannot be saved here.
                    Me._PersonelAgentReciever = value.ID
                Else
                    Me._PersonelAgentReciever = Nothing
                End If
                ' The event names PersonelAgent. Listeners bound to PersonelAgentReciever are not
                ' told that the key changed.
                Me.SendPropertyChanged("PersonelAgent")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNIDCopy_MemberCoreForm", Storage:="_ProjectNIDCopy1", ThisKey:="ProjectNIDCopy", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property ProjectNIDCopy1() As ProjectNIDCopy
        Get
            Return Me._ProjectNIDCopy1.Entity
        End Get
        Set(ByVal value As ProjectNIDCopy)
            Dim previousValue As ProjectNIDCopy = Me._ProjectNIDCopy1.Entity
            ' ProjectNIDCopy1 and ProjectNID1 run separately. Assigning one leaves the other
            ' reference and its key unchanged.
            If (Object.Equals(previousValue, value) = False) _
                        OrElse (Me._ProjectNIDCopy1.HasLoadedOrAssignedValue = False) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._ProjectNIDCopy1.Entity = Nothing
                    previousValue.MemberCoreForms.Remove(Me)
                End If
                Me._ProjectNIDCopy1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreForms.Add(Me)
                    ' Only _ProjectNIDCopy is written here, never _ProjectNID.
                    Me._ProjectNIDCopy = value.ID
                Else
                    Me._ProjectNIDCopy = Nothing
                End If
                Me.SendPropertyChanged("ProjectNIDCopy1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNID_MemberCoreForm", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property ProjectNID1() As ProjectNID
        Get
            Return Me._ProjectNID1.Entity
        End Get
        Set(ByVal value As ProjectNID)
            Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
            ' This setter updates the ProjectNID key and the ProjectNID1 reference together, and
            ' uses the target's MemberCoreForms list.
            If (Object.Equals(previousValue, value) = False) _
                        OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = False) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._ProjectNID1.Entity = Nothing
                    previousValue.MemberCoreForms.Remove(Me)
                End If
                Me._ProjectNID1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreForms.Add(Me)
                    ' The numeric project key follows the entity's ID. The NID text column is left
                    ' as it is.
                    Me._ProjectNID = value.ID
                Else
                    Me._ProjectNID = Nothing
                End If
                Me.SendPropertyChanged("ProjectNID1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreForm", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(ByVal value As MemberCore)
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            ' This is the owner link. Assigning the same MemberCore here that MemberCore2 holds is
            ' allowed; the two links are independent.
            If (Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = False) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.MemberCoreForms.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    ' The form joins the owner list MemberCoreForms and the MemberCore key takes
                    ' the entity's ID. MemberCoreReciever is not changed.
                    value.MemberCoreForms.Add(Me)
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = Nothing
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is the second link to MemberCore, through the receiver key MemberCoreReciever. It is
    ''' kept in MemberCore.MemberCoreForms1, separate from the owner link in MemberCoreForms, so the
    ''' two roles do not mix.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreForm1", Storage:="_MemberCore2", ThisKey:="MemberCoreReciever", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCore2() As MemberCore
        Get
            Return Me._MemberCore2.Entity
        End Get
        Set(ByVal value As MemberCore)
            Dim previousValue As MemberCore = Me._MemberCore2.Entity
            ' Example: when one MemberCore is assigned as both owner and receiver, the form
            ' appears in that MemberCore's MemberCoreForms and in its MemberCoreForms1.
            If (Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MemberCore2.HasLoadedOrAssignedValue = False) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCore2.Entity = Nothing
                    ' This uses MemberCoreForms1, not MemberCoreForms. Using the owner list here
                    ' would remove the form from the wrong side of the MemberCore relation.
                    previousValue.MemberCoreForms1.Remove(Me)
                End If
                Me._MemberCore2.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreForms1.Add(Me)
                    ' Only the receiver key is written here. MemberCore keeps whatever value it
                    ' had.
                    Me._MemberCoreReciever = value.ID
                Else
                    Me._MemberCoreReciever = Nothing
                End If
                Me.SendPropertyChanged("MemberCore2")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivitySanad_MemberCoreForm", Storage:="_MemberCoreActivitySanad1", ThisKey:="MemberCoreActivitySanad", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCoreActivitySanad1() As MemberCoreActivitySanad
        Get
            Return Me._MemberCoreActivitySanad1.Entity
        End Get
        Set(ByVal value As MemberCoreActivitySanad)
            Dim previousValue As MemberCoreActivitySanad = Me._MemberCoreActivitySanad1.Entity
            ' This follows the same steps as the other reference setters, with
            ' MemberCoreActivitySanad as the locked key.
            If (Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MemberCoreActivitySanad1.HasLoadedOrAssignedValue = False) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCoreActivitySanad1.Entity = Nothing
                    previousValue.MemberCoreForms.Remove(Me)
                End If
                Me._MemberCoreActivitySanad1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreForms.Add(Me)
                    ' The sanad key is copied from the entity. The MemberCoreActivitySanad
                    ' property is locked from here on.
                    Me._MemberCoreActivitySanad = value.ID
                Else
                    Me._MemberCoreActivitySanad = Nothing
                End If
                Me.SendPropertyChanged("MemberCoreActivitySanad1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BaseFormTemplate_MemberCoreForm", Storage:="_BaseFormTemplate1", ThisKey:="BaseFormTemplate", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BaseFormTemplate1() As BaseFormTemplate
        Get
            Return Me._BaseFormTemplate1.Entity
        End Get
        Set(ByVal value As BaseFormTemplate)
            Dim previousValue As BaseFormTemplate = Me._BaseFormTemplate1.Entity
            ' On a fresh form, the first assignment runs even when the template is Nothing, which
            ' marks the reference as assigned.
            If (Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BaseFormTemplate1.HasLoadedOrAssignedValue = False) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._BaseFormTemplate1.Entity = Nothing
                    previousValue.MemberCoreForms.Remove(Me)
                End If
                Me._BaseFormTemplate1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreForms.Add(Me)
                    ' After this line the BaseFormTemplate property rejects any value other than
                    ' this one.
                    Me._BaseFormTemplate = value.ID
                Else
                    Me._BaseFormTemplate = Nothing
                End If
                Me.SendPropertyChanged("BaseFormTemplate1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' VB gives this event a hidden backing field named PropertyChangingEvent. SendPropertyChanging
    ''' tests that field for Nothing before raising.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' The matching hidden field PropertyChangedEvent is the one SendPropertyChanged tests.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' This must run before any field is written. The change tracker reads the original values when
    ''' the event fires, so a call placed after the write would record the new value as the
    ''' original.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' With no listener, nothing is raised. This is the case for an object not attached to a
        ' DataContext, and it is not tracked until attached.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            ' Every changing notice from this object passes the same shared args instance, so
            ' listeners must not rely on its property name.
            RaiseEvent PropertyChanging(Me, MemberCoreForm.emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Each call creates new event args carrying the name of the property that changed, so
    ''' listeners can tell members apart here, unlike the changing event.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' The name passed in is used exactly as given. The reference setters pass the
            ' reference name, and the key setters pass the key name.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' This runs when a row is added to MemberCoreFormHTMLs. It reports this form as changing and
    ''' points the child at this form, so the child's MemberCoreForm key follows this ID when the
    ''' rows are saved.
    ''' </summary>
    Private Sub attach_MemberCoreFormHTMLs(ByVal entity As MemberCoreFormHTML)
        Me.SendPropertyChanging()
        ' The child is re-pointed at once, when it is added to the set, before any submit. The
        ' form raises its changing notice first, so the tracker takes its snapshot before the set
        ' changes.
        entity.MemberCoreForm1 = Me
    End Sub

    ''' <summary>
    ''' This runs when a row is removed from the set. It only unlinks the child by clearing its
    ''' reference; it does not delete the row.
    ''' </summary>
    Private Sub detach_MemberCoreFormHTMLs(ByVal entity As MemberCoreFormHTML)
        Me.SendPropertyChanging()
        ' Only the child's reference is cleared here. What happens to the child's key then depends
        ' on the child's own setter.
        entity.MemberCoreForm1 = Nothing
    End Sub

    ''' <summary>
    ''' Messages added to MemberCoreMassages are pointed at this form in the same way as the HTML
    ''' rows.
    ''' </summary>
    Private Sub attach_MemberCoreMassages(ByVal entity As MemberCoreMassage)
        Me.SendPropertyChanging()
        entity.MemberCoreForm1 = Me
    End Sub

    ''' <summary>
    ''' A message removed from the set is unlinked but not deleted.
    ''' </summary>
    Private Sub detach_MemberCoreMassages(ByVal entity As MemberCoreMassage)
        Me.SendPropertyChanging()
        entity.MemberCoreForm1 = Nothing
    End Sub

    ''' <summary>
    ''' DisjunctionCores rows are linked to this form as soon as they enter the set.
    ''' </summary>
    Private Sub attach_DisjunctionCores(ByVal entity As DisjunctionCore)
        Me.SendPropertyChanging()
        entity.MemberCoreForm1 = Me
    End Sub

    ''' <summary>
    ''' Removal clears the row's MemberCoreForm1 and leaves the row itself in place.
    ''' </summary>
    Private Sub detach_DisjunctionCores(ByVal entity As DisjunctionCore)
        Me.SendPropertyChanging()
        entity.MemberCoreForm1 = Nothing
    End Sub

    ''' <summary>
    ''' Parameters added here get their reference set to this form.
    ''' </summary>
    Private Sub attach_MemberCoreFormParams(ByVal entity As MemberCoreFormParam)
        Me.SendPropertyChanging()
        entity.MemberCoreForm1 = Me
    End Sub

    Private Sub detach_MemberCoreFormParams(ByVal entity As MemberCoreFormParam)
        Me.SendPropertyChanging()
        entity.MemberCoreForm1 = Nothing
    End Sub

    ''' <summary>
    ''' Plan design rows are attached through their MemberCoreForm1 in the same way as the other
    ''' children.
    ''' </summary>
    Private Sub attach_PlanDesignProjectNIDs(ByVal entity As PlanDesignProjectNID)
        Me.SendPropertyChanging()
        entity.MemberCoreForm1 = Me
    End Sub

    Private Sub detach_PlanDesignProjectNIDs(ByVal entity As PlanDesignProjectNID)
        Me.SendPropertyChanging()
        entity.MemberCoreForm1 = Nothing
    End Sub

    ''' <summary>
    ''' This is the attach handler for the confirm-to-pay set. It is separate from the to-pay and
    ''' total-list handlers that follow.
    ''' </summary>
    Private Sub attach_ControllerMemberCoreActivityRequestConfirmToPays(ByVal entity As ControllerMemberCoreActivityRequestConfirmToPay)
        Me.SendPropertyChanging()
        entity.MemberCoreForm1 = Me
    End Sub

    Private Sub detach_ControllerMemberCoreActivityRequestConfirmToPays(ByVal entity As ControllerMemberCoreActivityRequestConfirmToPay)
        Me.SendPropertyChanging()
        entity.MemberCoreForm1 = Nothing
    End Sub

    ''' <summary>
    ''' This handles the to-pay set only. Its body matches the confirm handler.
    ''' </summary>
    Private Sub attach_ControllerMemberCoreActivityRequestToPays(ByVal entity As ControllerMemberCoreActivityRequestToPay)
        Me.SendPropertyChanging()
        entity.MemberCoreForm1 = Me
    End Sub

    Private Sub detach_ControllerMemberCoreActivityRequestToPays(ByVal entity As ControllerMemberCoreActivityRequestToPay)
        Me.SendPropertyChanging()
        entity.MemberCoreForm1 = Nothing
    End Sub

    ''' <summary>
    ''' This handles the total-list set. Adding a row here does not put it in the other two payment
    ''' sets.
    ''' </summary>
    Private Sub attach_ControllerMemberCoreActivityRequestTotalListToPays(ByVal entity As ControllerMemberCoreActivityRequestTotalListToPay)
        Me.SendPropertyChanging()
        entity.MemberCoreForm1 = Me
    End Sub

    Private Sub detach_ControllerMemberCoreActivityRequestTotalListToPays(ByVal entity As ControllerMemberCoreActivityRequestTotalListToPay)
        Me.SendPropertyChanging()
        entity.MemberCoreForm1 = Nothing
    End Sub

    ''' <summary>
    ''' A file added here is pointed at this form. The file history set is not touched.
    ''' </summary>
    Private Sub attach_MemberCoreFiles(ByVal entity As MemberCoreFile)
        Me.SendPropertyChanging()
        entity.MemberCoreForm1 = Me
    End Sub

    Private Sub detach_MemberCoreFiles(ByVal entity As MemberCoreFile)
        Me.SendPropertyChanging()
        entity.MemberCoreForm1 = Nothing
    End Sub

    ''' <summary>
    ''' History rows are linked through their own handler pair, apart from MemberCoreFiles.
    ''' </summary>
    Private Sub attach_MemberCoreFileHistories(ByVal entity As MemberCoreFileHistory)
        Me.SendPropertyChanging()
        entity.MemberCoreForm1 = Me
    End Sub

    Private Sub detach_MemberCoreFileHistories(ByVal entity As MemberCoreFileHistory)
        Me.SendPropertyChanging()
        entity.MemberCoreForm1 = Nothing
    End Sub

    ''' <summary>
    ''' Book tech titles are linked to this form when added, through their MemberCoreForm1.
    ''' </summary>
    Private Sub attach_BookTechFormTitles(ByVal entity As BookTechFormTitle)
        Me.SendPropertyChanging()
        entity.MemberCoreForm1 = Me
    End Sub

    Private Sub detach_BookTechFormTitles(ByVal entity As BookTechFormTitle)
        Me.SendPropertyChanging()
        entity.MemberCoreForm1 = Nothing
    End Sub

    ''' <summary>
    ''' This is the contract attach handler. Like the others, it raises this form's changing notice
    ''' before setting the child's reference.
    ''' </summary>
    Private Sub attach_ProjectNIDContracts(ByVal entity As ProjectNIDContract)
        Me.SendPropertyChanging()
        entity.MemberCoreForm1 = Me
    End Sub

    ''' <summary>
    ''' Removing a contract from the set unlinks it but leaves the row.
    ''' </summary>
    Private Sub detach_ProjectNIDContracts(ByVal entity As ProjectNIDContract)
        Me.SendPropertyChanging()
        entity.MemberCoreForm1 = Nothing
    End Sub

    ''' <summary>
    ''' The Extra_ fields carry no column mapping. They are never loaded or saved, raise no change
    ''' events, and are Nothing on every form read from the database until calling code sets them.
    ''' </summary>
    Public Extra_ParamValue As String

    ''' <summary>
    ''' This is a String, separate from the Decimal PersonelAgentReciever column. Setting one never
    ''' changes the other.
    ''' </summary>
    Public Extra_PersonelAgentReciever As String

    ''' <summary>
    ''' This is text only, with no tie to the ProjectNID key or to ProjectNID1.
    ''' </summary>
    Public Extra_ProjectNID As String

    ''' <summary>
    ''' This is separate from the mapped NID property. Setting it leaves NID unchanged and is never
    ''' saved.
    ''' </summary>
    Public Extra_NID As String

    ''' <summary>
    ''' This is held in memory only, like the other Extra_ fields, and is lost when the form is
    ''' reloaded.
    ''' </summary>
    Public Extra_JSON_Form_Param As String

    ''' <summary>
    ''' This is unmapped text. It is not compared, tracked or raised as a change.
    ''' </summary>
    Public Extra_JSON_Form_Comment As String

    ''' <summary>
    ''' This plain field is public and mutable, and it is not read anywhere in this class.
    ''' </summary>
    Public Extra_BaseBookTechTemplateGroup As String

    ''' <summary>
    ''' This is the last of the unmapped text fields. It holds only what calling code puts in it.
    ''' </summary>
    Public Extra_MW_Floortypeformember As String
End Class
