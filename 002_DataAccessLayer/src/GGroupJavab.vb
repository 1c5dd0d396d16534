' Maps two database tables to LINQ to SQL entity classes that the DataContext can track. Every
' column setter first compares the old and new values, then raises PropertyChanging before storing
' the new value and PropertyChanged with the property name after it, so an unchanged assignment
' produces no notifications. Each foreign-key column is paired with an EntityRef association. The
' association setter keeps both ends of the link in step and writes the parent's ID straight into
' the key field, while the plain key setter throws once that reference is loaded or assigned. The
' child EntitySet in MemberCoreFileHistory uses attach and detach callbacks to point each added or
' removed MemberCoreFile back at its owner.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreFileHistory")> _
Public Class MemberCoreFileHistory
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared args object with an empty property name is reused for every PropertyChanging
    ''' raise, so listeners learn only that some property of this entity is about to change, not
    ''' which one.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Identity primary key that the database generates; AutoSync.OnInsert copies it back after the
    ''' insert, so before that it holds the Decimal default of 0.
    ''' </summary>
    Private _ID As Decimal

    Private _ProjectNID As System.Nullable(Of Decimal)

    Private _MemberCore As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Raw key value for the BI_ArchiveFileType association; the BI_ArchiveFileType1 setter
    ''' rewrites it, so the key and the referenced entity stay consistent.
    ''' </summary>
    Private _BI_ArchiveFileType As System.Nullable(Of Short)

    Private _FileUrl As String

    Private _Description As String

    Private _Modifier As System.Nullable(Of Integer)

    ''' <summary>
    ''' Mapped to a fixed-width NChar(10) column, so the database pads shorter strings with trailing
    ''' spaces.
    ''' </summary>
    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    Private _Comment As String

    Private _MemberCoreForm As System.Nullable(Of Decimal)

    Private _UserFullName As String

    Private _TokenInfo As String

    Private _TokenDateTime As String

    Private _TokenIP As String

    ''' <summary>
    ''' Children whose MemberCoreFileHistory column equals this row's ID, as declared on the
    ''' MemberCoreFiles association.
    ''' </summary>
    Private _MemberCoreFiles As EntitySet(Of MemberCoreFile)

    Private _BI_ArchiveFileType1 As EntityRef(Of BI_ArchiveFileType)

    Private _MemberCoreForm1 As EntityRef(Of MemberCoreForm)

    Public Sub New()
        MyBase.New
        ' Passing the attach and detach callbacks means every Add or Remove on this set updates
        ' the child's back-reference as well.
        Me._MemberCoreFiles = New EntitySet(Of MemberCoreFile)(AddressOf Me.attach_MemberCoreFiles, AddressOf Me.detach_MemberCoreFiles)
        Me._BI_ArchiveFileType1 = New EntityRef(Of BI_ArchiveFileType)
        Me._MemberCoreForm1 = New EntityRef(Of MemberCoreForm)
    End Sub

    ''' <summary>
    ''' Setting ID by hand is possible, but for new rows the database value replaces it on insert.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            ' The guard skips notifications when the same value is assigned again, so the
            ' DataContext does not mark the row as modified.
            If (Me._ID <> value) Then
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
            ' Nullable.Equals treats two Nothing values as equal. Changing from Nothing to 5
            ' therefore notifies, while setting 5 to 5 or Nothing to Nothing does not.
            If (Me._ProjectNID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ProjectNID = value
                Me.SendPropertyChanged("ProjectNID")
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
                Me.SendPropertyChanging
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_ArchiveFileType", DbType:="SmallInt")>  _
    Public Property BI_ArchiveFileType() As System.Nullable(Of Short)
        Get
            Return Me._BI_ArchiveFileType
        End Get
        Set
            ' The key cannot be changed directly once the related BI_ArchiveFileType entity is
            ' loaded or assigned. For example, after BI_ArchiveFileType1 has been set, writing
            ' BI_ArchiveFileType = 3 throws, and the change must go through the association
            ' property.
            If (Me._BI_ArchiveFileType.Equals(value) = false) Then
                If Me._BI_ArchiveFileType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._BI_ArchiveFileType = value
                Me.SendPropertyChanged("BI_ArchiveFileType")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FileUrl", DbType:="NVarChar(2500)")>  _
    Public Property FileUrl() As String
        Get
            Return Me._FileUrl
        End Get
        Set
            ' The shared String.Equals overload accepts Nothing on either side. Nothing and an
            ' empty string still compare as unequal, so switching between them counts as a change.
            If (String.Equals(Me._FileUrl, value) = false) Then
                Me.SendPropertyChanging
                Me._FileUrl = value
                Me.SendPropertyChanged("FileUrl")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(500)")>  _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set
            If (Me._Modifier.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Comment", DbType:="NVarChar(3500)")>  _
    Public Property Comment() As String
        Get
            Return Me._Comment
        End Get
        Set
            If (String.Equals(Me._Comment, value) = false) Then
                Me.SendPropertyChanging
                Me._Comment = value
                Me.SendPropertyChanged("Comment")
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
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MemberCoreForm = value
                Me.SendPropertyChanged("MemberCoreForm")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserFullName", DbType:="NChar(250)")>  _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TokenInfo", DbType:="NVarChar(4000)")>  _
    Public Property TokenInfo() As String
        Get
            Return Me._TokenInfo
        End Get
        Set
            If (String.Equals(Me._TokenInfo, value) = false) Then
                Me.SendPropertyChanging
                Me._TokenInfo = value
                Me.SendPropertyChanged("TokenInfo")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TokenDateTime", DbType:="NVarChar(250)")>  _
    Public Property TokenDateTime() As String
        Get
            Return Me._TokenDateTime
        End Get
        Set
            If (String.Equals(Me._TokenDateTime, value) = false) Then
                Me.SendPropertyChanging
                Me._TokenDateTime = value
                Me.SendPropertyChanged("TokenDateTime")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TokenIP", DbType:="NVarChar(250)")>  _
    Public Property TokenIP() As String
        Get
            Return Me._TokenIP
        End Get
        Set
            If (String.Equals(Me._TokenIP, value) = false) Then
                Me.SendPropertyChanging
                Me._TokenIP = value
                Me.SendPropertyChanged("TokenIP")
            End If
        End Set
    End Property

    ''' <summary>
    ''' One-to-many link where this row's ID is matched against the MemberCoreFileHistory column of
    ''' MemberCoreFile rows.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreFileHistory_MemberCoreFile", Storage:="_MemberCoreFiles", ThisKey:="ID", OtherKey:="MemberCoreFileHistory")>  _
    Public Property MemberCoreFiles() As EntitySet(Of MemberCoreFile)
        Get
            Return Me._MemberCoreFiles
        End Get
        Set
            ' The stored EntitySet instance is never replaced; Assign loads the given items into
            ' it, so the callbacks wired in the constructor stay attached.
            Me._MemberCoreFiles.Assign(value)
        End Set
    End Property

    ''' <summary>
    ''' Foreign-key link from the BI_ArchiveFileType column to the ID of a BI_ArchiveFileType row;
    ''' the reverse side is that entity's MemberCoreFileHistories collection.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ArchiveFileType_MemberCoreFileHistory", Storage:="_BI_ArchiveFileType1", ThisKey:="BI_ArchiveFileType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_ArchiveFileType1() As BI_ArchiveFileType
        Get
            Return Me._BI_ArchiveFileType1.Entity
        End Get
        Set
            Dim previousValue As BI_ArchiveFileType = Me._BI_ArchiveFileType1.Entity
            ' The update runs when a different entity is given, or when the reference has never
            ' been loaded or assigned. The second case lets a first assignment of Nothing still
            ' mark the reference as assigned.
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._BI_ArchiveFileType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                ' The reference is cleared before the old parent's collection is touched. Any call
                ' back into this setter from that collection then finds an equal value on a loaded
                ' reference, fails the guard and returns instead of recursing.
                If ((previousValue Is Nothing) _
                            = false) Then
                    Me._BI_ArchiveFileType1.Entity = Nothing
                    previousValue.MemberCoreFileHistories.Remove(Me)
                End If
                ' The EntityRef is set before this object is added to the new parent's collection,
                ' so the parent sees a consistent reference during Add.
                Me._BI_ArchiveFileType1.Entity = value
                If ((value Is Nothing) _
                            = false) Then
                    value.MemberCoreFileHistories.Add(Me)
                    ' The parent's ID is written straight to the field because the public key
                    ' setter would now throw, since the reference has just been assigned.
                    Me._BI_ArchiveFileType = value.ID
                Else
                    ' Detaching (assigning Nothing) clears the key too, so the saved column
                    ' becomes NULL.
                    Me._BI_ArchiveFileType = CType(Nothing,Short?)
                End If
                ' Only the association name is announced; no separate PropertyChanged is raised
                ' for the BI_ArchiveFileType key even though it changed.
                Me.SendPropertyChanged("BI_ArchiveFileType1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same synchronisation pattern as BI_ArchiveFileType1, linking the MemberCoreForm column to
    ''' MemberCoreForm.ID and this object to that entity's MemberCoreFileHistories collection.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreForm_MemberCoreFileHistory", Storage:="_MemberCoreForm1", ThisKey:="MemberCoreForm", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCoreForm1() As MemberCoreForm
        Get
            Return Me._MemberCoreForm1.Entity
        End Get
        Set
            Dim previousValue As MemberCoreForm = Me._MemberCoreForm1.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._MemberCoreForm1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing) _
                            = false) Then
                    Me._MemberCoreForm1.Entity = Nothing
                    previousValue.MemberCoreFileHistories.Remove(Me)
                End If
                Me._MemberCoreForm1.Entity = value
                If ((value Is Nothing) _
                            = false) Then
                    value.MemberCoreFileHistories.Add(Me)
                    ' value.ID is copied into the nullable key, so after assigning a form with ID
                    ' 12, MemberCoreForm reads 12.
                    Me._MemberCoreForm = value.ID
                Else
                    Me._MemberCoreForm = CType(Nothing,Decimal?)
                End If
                Me.SendPropertyChanged("MemberCoreForm1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged


    ''' <summary>
    ''' PropertyChangingEvent is the delegate field Visual Basic creates behind the event, and it
    ''' stays Nothing until a handler is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' A new args object is built on each call, carrying the name of the property that changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub

    ''' <summary>
    ''' Runs when a MemberCoreFile is added to MemberCoreFiles. It announces a pending change on
    ''' this object, then points the child's MemberCoreFileHistory1 reference at this history row.
    ''' </summary>
    Private Sub attach_MemberCoreFiles(ByVal entity As MemberCoreFile)
        Me.SendPropertyChanging
        entity.MemberCoreFileHistory1 = Me
    End Sub

    ''' <summary>
    ''' Runs when a MemberCoreFile leaves MemberCoreFiles and clears that child's
    ''' MemberCoreFileHistory1 reference.
    ''' </summary>
    Private Sub detach_MemberCoreFiles(ByVal entity As MemberCoreFile)
        Me.SendPropertyChanging
        entity.MemberCoreFileHistory1 = Nothing
    End Sub

End Class

''' <summary>
''' Entity for one row of dbo.PlanSignitureSetting. It holds X/Y values and three foreign keys, two
''' of which point at MW_MemberTask.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.PlanSignitureSetting")> _
Public Class PlanSignitureSetting
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Identity primary key; the database generates it and copies it back on insert.
    ''' </summary>
    Private _ID As Decimal

    ''' <summary>
    ''' Key for the MW_MemberTask1 association. MW_MemberTask1 uses this column, while the
    ''' MW_MemberTask column belongs to MW_MemberTask2.
    ''' </summary>
    Private _MW_MemberTaskParam As System.Nullable(Of Short)

    Private _MW_MemberTask As System.Nullable(Of Short)

    Private _MW_MemberCourse As System.Nullable(Of Short)

    Private _floatX As System.Nullable(Of Double)

    Private _floatY As System.Nullable(Of Double)

    ''' <summary>
    ''' A plain column with no association here, so its setter has no foreign-key check.
    ''' </summary>
    Private _MW_MemberCourseParam As System.Nullable(Of Short)

    Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)

    Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)

    ''' <summary>
    ''' Two references to the same entity type. They are kept separate because each uses a different
    ''' key column and a different reverse collection.
    ''' </summary>
    Private _MW_MemberTask2 As EntityRef(Of MW_MemberTask)

    Public Sub New()
        MyBase.New
        Me._MW_MemberCourse1 = New EntityRef(Of MW_MemberCourse)
        Me._MW_MemberTask1 = New EntityRef(Of MW_MemberTask)
        Me._MW_MemberTask2 = New EntityRef(Of MW_MemberTask)
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(38,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            If (Me._ID <> value) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberTaskParam", DbType:="SmallInt")>  _
    Public Property MW_MemberTaskParam() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberTaskParam
        End Get
        Set
            If (Me._MW_MemberTaskParam.Equals(value) = false) Then
                ' Guarded by MW_MemberTask1 rather than MW_MemberTask2, because that association's
                ' ThisKey is this column.
                If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_MemberTaskParam = value
                Me.SendPropertyChanged("MW_MemberTaskParam")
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
                ' Guarded by MW_MemberTask2, the association whose ThisKey is MW_MemberTask.
                If Me._MW_MemberTask2.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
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
            If (Me._MW_MemberCourse.Equals(value) = false) Then
                If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_MemberCourse = value
                Me.SendPropertyChanged("MW_MemberCourse")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_floatX", DbType:="Float")>  _
    Public Property floatX() As System.Nullable(Of Double)
        Get
            Return Me._floatX
        End Get
        Set
            ' Nullable(Of Double).Equals uses Double.Equals, which treats NaN as equal to NaN.
            ' Reassigning NaN therefore raises no notifications, unlike a comparison with =.
            If (Me._floatX.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._floatX = value
                Me.SendPropertyChanged("floatX")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_floatY", DbType:="Float")>  _
    Public Property floatY() As System.Nullable(Of Double)
        Get
            Return Me._floatY
        End Get
        Set
            If (Me._floatY.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._floatY = value
                Me.SendPropertyChanged("floatY")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourseParam", DbType:="SmallInt")>  _
    Public Property MW_MemberCourseParam() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCourseParam
        End Get
        Set
            ' No EntityRef is tied to this key, so it can be changed freely whatever has been
            ' loaded.
            If (Me._MW_MemberCourseParam.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MW_MemberCourseParam = value
                Me.SendPropertyChanged("MW_MemberCourseParam")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Foreign-key link from the MW_MemberCourse column to MW_MemberCourse.ID, reflected in that
    ''' entity's PlanSignitureSettings collection.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_PlanSignitureSetting", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberCourse1() As MW_MemberCourse
        Get
            Return Me._MW_MemberCourse1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
            ' The update runs when the entity differs or the reference has never been loaded or
            ' assigned, so a first assignment of Nothing still marks it assigned.
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing) _
                            = false) Then
                    Me._MW_MemberCourse1.Entity = Nothing
                    previousValue.PlanSignitureSettings.Remove(Me)
                End If
                Me._MW_MemberCourse1.Entity = value
                If ((value Is Nothing) _
                            = false) Then
                    value.PlanSignitureSettings.Add(Me)
                    ' The key field is written directly because the public MW_MemberCourse setter
                    ' would throw once this reference holds a value.
                    Me._MW_MemberCourse = value.ID
                Else
                    Me._MW_MemberCourse = CType(Nothing,Short?)
                End If
                Me.SendPropertyChanged("MW_MemberCourse1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Links MW_MemberTaskParam to MW_MemberTask.ID and uses that task's PlanSignitureSettings
    ''' collection.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberTask_PlanSignitureSetting", Storage:="_MW_MemberTask1", ThisKey:="MW_MemberTaskParam", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberTask1() As MW_MemberTask
        Get
            Return Me._MW_MemberTask1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing) _
                            = false) Then
                    Me._MW_MemberTask1.Entity = Nothing
                    previousValue.PlanSignitureSettings.Remove(Me)
                End If
                Me._MW_MemberTask1.Entity = value
                If ((value Is Nothing) _
                            = false) Then
                    value.PlanSignitureSettings.Add(Me)
                    ' The task's ID goes into MW_MemberTaskParam, not MW_MemberTask, matching this
                    ' association's ThisKey.
                    Me._MW_MemberTaskParam = value.ID
                Else
                    Me._MW_MemberTaskParam = CType(Nothing,Short?)
                End If
                Me.SendPropertyChanged("MW_MemberTask1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Second link to MW_MemberTask, through the MW_MemberTask column. It uses
    ''' PlanSignitureSettings1, so a task can appear on both sides without the collections mixing.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberTask_PlanSignitureSetting1", Storage:="_MW_MemberTask2", ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_MemberTask2() As MW_MemberTask
        Get
            Return Me._MW_MemberTask2.Entity
        End Get
        Set
            Dim previousValue As MW_MemberTask = Me._MW_MemberTask2.Entity
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._MW_MemberTask2.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing) _
                            = false) Then
                    Me._MW_MemberTask2.Entity = Nothing
                    ' The old task is removed from PlanSignitureSettings1, matching the collection
                    ' used when the link was added.
                    previousValue.PlanSignitureSettings1.Remove(Me)
                End If
                Me._MW_MemberTask2.Entity = value
                If ((value Is Nothing) _
                            = false) Then
                    value.PlanSignitureSettings1.Add(Me)
                    ' The task's ID goes into MW_MemberTask; for example, assigning a task whose
                    ' ID is 7 makes MW_MemberTask read 7 while MW_MemberTaskParam is left
                    ' unchanged.
                    Me._MW_MemberTask = value.ID
                Else
                    Me._MW_MemberTask = CType(Nothing,Short?)
                End If
                Me.SendPropertyChanged("MW_MemberTask2")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged


    ''' <summary>
    ''' Raised before any field changes; it is skipped while no handler is attached to the event.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Called after the field is stored, so handlers that read the property see the new value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub

End Class
