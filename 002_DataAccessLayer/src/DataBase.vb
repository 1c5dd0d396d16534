' Maps three SQL Server tables to LINQ to SQL entity classes. Each column property raises
' PropertyChanging before and PropertyChanged after a real change to its field, which lets a
' change tracker follow edits. Each class pairs nullable foreign-key columns with EntityRef-backed
' object properties, and the two sides must stay in step. Assigning the object property rewrites
' the key column and moves the row between the parents' child collections. Assigning the key
' column directly is refused once the reference has been loaded or assigned, and identity keys are
' filled by the database on insert and read back into ID.
Option Explicit On
Option Strict On
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Math
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports SelnoFenEnum

''' <summary>
''' One instance corresponds to one row of dbo.ProjectNIDReport, linked to a parent ProjectNID row
''' and to a BI_ProjectNIDReportType row through the two key columns below.
''' </summary>
<Table(Name:="dbo.ProjectNIDReport")> _
Public Class ProjectNIDReport
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Shared by all instances and passed for every property, so PropertyChanging handlers cannot
    ''' tell from the arguments which property is about to change, only that the object is about to
    ''' be modified.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _ProjectNID As Nullable(Of Decimal)

    Private _ReportTxt As String

    Private _Modifier As Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As Nullable(Of Integer)

    Private _CreatedDate As String

    Private _BI_ProjectNIDReportType As Nullable(Of Integer)

    ''' <summary>
    ''' Holds the loaded or assigned BI_ProjectNIDReportType object; its key lives separately in
    ''' _BI_ProjectNIDReportType, and the association setter keeps the two in agreement.
    ''' </summary>
    Private _BI_ProjectNIDReportType1 As EntityRef(Of BI_ProjectNIDReportType)

    Private _ProjectNID1 As EntityRef(Of ProjectNID)

    Public Sub New()
        MyBase.New()
        ' EntityRef is a structure, so CType(Nothing, ...) yields its default value with no entity
        ' and HasLoadedOrAssignedValue False; that keeps the key-column setters below usable until
        ' a reference is set.
        Me._BI_ProjectNIDReportType1 = CType(Nothing, EntityRef(Of BI_ProjectNIDReportType))
        Me._ProjectNID1 = CType(Nothing, EntityRef(Of ProjectNID))
    End Sub

    ''' <summary>
    ''' The database generates this value on insert and AutoSync copies it back, so a new object
    ''' holds 0, the Decimal default, until its insert completes.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(value As Decimal)
            ' Events fire only when the value actually differs, so re-assigning the same ID leaves
            ' change tracking untouched.
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Foreign key to ProjectNID.ID; it is nullable, so a report row can exist without a parent
    ''' project key.
    ''' </summary>
    <Column(Storage:="_ProjectNID", DbType:="Decimal(36,0)")> _
    Public Property ProjectNID() As Nullable(Of Decimal)
        Get
            Return Me._ProjectNID
        End Get
        Set(value As Nullable(Of Decimal))
            ' Nullable.Equals treats two Nothing values as equal, so setting Nothing over Nothing
            ' does nothing, while Nothing against 5 counts as a change.
            If (Me._ProjectNID.Equals(value) = False) Then
                ' Once ProjectNID1 has been loaded or assigned, changing the raw key would leave
                ' it naming a different row than the object. The exception makes callers reassign
                ' ProjectNID1 instead, which updates this field itself.
                If (Me._ProjectNID1.HasLoadedOrAssignedValue = True) Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If

                Me.SendPropertyChanging()
                Me._ProjectNID = value
                Me.SendPropertyChanged("ProjectNID")
            End If

        End Set
    End Property

    ''' <summary>
    ''' The shared String.Equals accepts Nothing on either side and compares ordinally, so a change
    ''' in letter case alone counts as a change.
    ''' </summary>
    <Column(Storage:="_ReportTxt", DbType:="NVarChar(4000)")> _
    Public Property ReportTxt() As String
        Get
            Return Me._ReportTxt
        End Get
        Set(value As String)
            If (String.Equals(Me._ReportTxt, value) = False) Then
                Me.SendPropertyChanging()
                Me._ReportTxt = value
                Me.SendPropertyChanged("ReportTxt")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Modifier and Creator are plain Int columns with no association, so unlike the key columns
    ''' they can be set at any time without the foreign-key check.
    ''' </summary>
    <Column(Storage:="_Modifier", DbType:="Int")> _
    Public Property Modifier() As Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._Modifier.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If

        End Set
    End Property

    ''' <summary>
    ''' NChar(10) is fixed length, so SQL Server pads stored values with spaces to ten characters. A
    ''' value "abc" comes back as "abc" plus seven spaces, and writing the unpadded "abc" again is
    ''' then seen as a change.
    ''' </summary>
    <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set(value As String)
            If (String.Equals(Me._ModifiedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If

        End Set
    End Property

    <Column(Storage:="_Creator", DbType:="Int")> _
    Public Property Creator() As Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._Creator.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If

        End Set
    End Property

    <Column(Storage:="_CreatedDate", DbType:="NChar(10)")> _
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set(value As String)
            If (String.Equals(Me._CreatedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Foreign key to BI_ProjectNIDReportType.ID, stored as Int unlike the Decimal project key. The
    ''' same lock-out applies once BI_ProjectNIDReportType1 holds a value: any differing assignment
    ''' throws, including Nothing.
    ''' </summary>
    <Column(Storage:="_BI_ProjectNIDReportType", DbType:="Int")> _
    Public Property BI_ProjectNIDReportType() As Nullable(Of Integer)
        Get
            Return Me._BI_ProjectNIDReportType
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._BI_ProjectNIDReportType.Equals(value) = False) Then
                If (Me._BI_ProjectNIDReportType1.HasLoadedOrAssignedValue = True) Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If

                Me.SendPropertyChanging()
                Me._BI_ProjectNIDReportType = value
                Me.SendPropertyChanged("BI_ProjectNIDReportType")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Object side of the BI_ProjectNIDReportType key; IsForeignKey marks this row as the child, so
    ''' the parent's ProjectNIDReports collection is the other end kept in step here.
    ''' </summary>
    <Association(Name:="BI_ProjectNIDReportType_ProjectNIDReport", Storage:="_BI_ProjectNIDReportType1", ThisKey:="BI_ProjectNIDReportType", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_ProjectNIDReportType1() As BI_ProjectNIDReportType
        Get
            Return Me._BI_ProjectNIDReportType1.Entity
        End Get
        Set(value As BI_ProjectNIDReportType)
            Dim previousValue As BI_ProjectNIDReportType = Me._BI_ProjectNIDReportType1.Entity
            ' Proceeds when the object differs or when nothing has been loaded or assigned yet.
            ' Even a first assignment of Nothing therefore runs and marks the reference as
            ' assigned, which from then on blocks direct key edits.
            If (Object.Equals(previousValue, value) = False _
                        OrElse (Me._BI_ProjectNIDReportType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before this row is removed from the old parent's
                    ' collection. Any call back into this setter that the removal makes then finds
                    ' Nothing already in place and does not repeat the work.
                    Me._BI_ProjectNIDReportType1.Entity = Nothing
                    previousValue.ProjectNIDReports.Remove(Me)
                End If

                ' Set before Add for the same reason: a call back from the new parent's collection
                ' sees this value already assigned and passes over the block.
                Me._BI_ProjectNIDReportType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ProjectNIDReports.Add(Me)
                    ' The key field is written directly, bypassing the key property's exception
                    ' check and raising no BI_ProjectNIDReportType event. Assigning a type object
                    ' with ID 3 sets the key to 3, and assigning Nothing takes the next branch and
                    ' clears it to an empty Nullable.
                    Me._BI_ProjectNIDReportType = value.ID
                Else
                    Me._BI_ProjectNIDReportType = New Nullable(Of Integer)()
                End If

                Me.SendPropertyChanged("BI_ProjectNIDReportType1")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Same pattern as BI_ProjectNIDReportType1, here for the parent ProjectNID row and its
    ''' ProjectNIDReports collection.
    ''' </summary>
    <Association(Name:="ProjectNID_ProjectNIDReport", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property ProjectNID1() As ProjectNID
        Get
            Return Me._ProjectNID1.Entity
        End Get
        Set(value As ProjectNID)
            Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
            If (Object.Equals(previousValue, value) = False _
                        OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._ProjectNID1.Entity = Nothing
                    previousValue.ProjectNIDReports.Remove(Me)
                End If

                Me._ProjectNID1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ProjectNIDReports.Add(Me)
                    ' Moving a report from a project with ID 10 to one with ID 12 removes it from
                    ' the first project's ProjectNIDReports and adds it to the second's.
                    ' ProjectNID is left at 12, with only a ProjectNID1 change notification.
                    Me._ProjectNID = value.ID
                Else
                    Me._ProjectNID = New Nullable(Of Decimal)()
                End If

                Me.SendPropertyChanged("ProjectNID1")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Raised with the shared arguments before any field is overwritten, so a listener sees the
    ''' object while it still holds its old values.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Checks the event's backing delegate PropertyChangingEvent, so nothing is raised when no
    ''' handler is attached; Overridable lets a subclass add work around the notification.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Unlike SendPropertyChanging, this allocates fresh arguments per call carrying the property
    ''' name, so handlers can tell which property changed. The association setters pass the object
    ''' property's name, not the key column's.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub
End Class
''' <summary>
''' One instance per row of dbo.ProjectNIDSettingUser, with two independent parent links, to
''' ProjectNID and to ProjectNIDCopy, each following the key-plus-reference rules of
''' ProjectNIDReport.
''' </summary>
<Table(Name:="dbo.ProjectNIDSettingUser")> _
Public Class ProjectNIDSettingUser
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _ProjectNID As Nullable(Of Decimal)

    ''' <summary>
    ''' Foreign key to ProjectNIDCopy.ID; it is set and cleared independently of _ProjectNID, so a
    ''' row may point to either parent, both or neither.
    ''' </summary>
    Private _ProjectNIDCopy As Nullable(Of Decimal)

    Private _VisitDateAndTime As String

    Private _RefNO As String

    Private _UserAgent As Nullable(Of Integer)

    Private _ProjectNIDCopy1 As EntityRef(Of ProjectNIDCopy)

    Private _ProjectNID1 As EntityRef(Of ProjectNID)

    Public Sub New()
        MyBase.New()
        ' As in ProjectNIDReport, default EntityRef values start with no reference, leaving both
        ' key columns editable until an object is assigned or loaded.
        Me._ProjectNIDCopy1 = CType(Nothing, EntityRef(Of ProjectNIDCopy))
        Me._ProjectNID1 = CType(Nothing, EntityRef(Of ProjectNID))
    End Sub

    ''' <summary>
    ''' Unlike the other two tables, this identity column is Decimal(18,0), though the property type
    ''' is the same Decimal.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(value As Decimal)
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If

        End Set
    End Property

    <Column(Storage:="_ProjectNID", DbType:="Decimal(36,0)")> _
    Public Property ProjectNID() As Nullable(Of Decimal)
        Get
            Return Me._ProjectNID
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._ProjectNID.Equals(value) = False) Then
                If (Me._ProjectNID1.HasLoadedOrAssignedValue = True) Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If

                Me.SendPropertyChanging()
                Me._ProjectNID = value
                Me.SendPropertyChanged("ProjectNID")
            End If

        End Set
    End Property

    <Column(Storage:="_ProjectNIDCopy", DbType:="Decimal(36,0)")> _
    Public Property ProjectNIDCopy() As Nullable(Of Decimal)
        Get
            Return Me._ProjectNIDCopy
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._ProjectNIDCopy.Equals(value) = False) Then
                ' Blocks a direct key change once ProjectNIDCopy1 holds a value, so the key and
                ' the object cannot name different rows; reassign ProjectNIDCopy1 instead.
                If (Me._ProjectNIDCopy1.HasLoadedOrAssignedValue = True) Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If

                Me.SendPropertyChanging()
                Me._ProjectNIDCopy = value
                Me.SendPropertyChanged("ProjectNIDCopy")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Visit time is kept as text of up to 50 characters; nothing here parses or checks it, and
    ''' comparisons are plain ordinal string comparisons.
    ''' </summary>
    <Column(Storage:="_VisitDateAndTime", DbType:="NVarChar(50)")> _
    Public Property VisitDateAndTime() As String
        Get
            Return Me._VisitDateAndTime
        End Get
        Set(value As String)
            If (String.Equals(Me._VisitDateAndTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._VisitDateAndTime = value
                Me.SendPropertyChanged("VisitDateAndTime")
            End If

        End Set
    End Property

    <Column(Storage:="_RefNO", DbType:="NVarChar(250)")> _
    Public Property RefNO() As String
        Get
            Return Me._RefNO
        End Get
        Set(value As String)
            If (String.Equals(Me._RefNO, value) = False) Then
                Me.SendPropertyChanging()
                Me._RefNO = value
                Me.SendPropertyChanged("RefNO")
            End If

        End Set
    End Property

    ''' <summary>
    ''' An Int column with no association, so it can be changed at any time without the foreign-key
    ''' check.
    ''' </summary>
    <Column(Storage:="_UserAgent", DbType:="Int")> _
    Public Property UserAgent() As Nullable(Of Integer)
        Get
            Return Me._UserAgent
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._UserAgent.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._UserAgent = value
                Me.SendPropertyChanged("UserAgent")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Object side of ProjectNIDCopy. It detaches this row from the old parent's
    ''' ProjectNIDSettingUsers, attaches it to the new one, and copies the new parent's ID into
    ''' _ProjectNIDCopy, or clears it for Nothing.
    ''' </summary>
    <Association(Name:="ProjectNIDCopy_ProjectNIDSettingUser", Storage:="_ProjectNIDCopy1", ThisKey:="ProjectNIDCopy", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property ProjectNIDCopy1() As ProjectNIDCopy
        Get
            Return Me._ProjectNIDCopy1.Entity
        End Get
        Set(value As ProjectNIDCopy)
            Dim previousValue As ProjectNIDCopy = Me._ProjectNIDCopy1.Entity
            If (Object.Equals(previousValue, value) = False _
                        OrElse (Me._ProjectNIDCopy1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._ProjectNIDCopy1.Entity = Nothing
                    previousValue.ProjectNIDSettingUsers.Remove(Me)
                End If

                Me._ProjectNIDCopy1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ProjectNIDSettingUsers.Add(Me)
                    ' Written directly, so no ProjectNIDCopy event fires; only ProjectNIDCopy1 is
                    ' reported below.
                    Me._ProjectNIDCopy = value.ID
                Else
                    Me._ProjectNIDCopy = New Nullable(Of Decimal)()
                End If

                Me.SendPropertyChanged("ProjectNIDCopy1")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Same steps for the ProjectNID parent; both parent types expose a ProjectNIDSettingUsers
    ''' collection, so one row can sit in one collection of each at once.
    ''' </summary>
    <Association(Name:="ProjectNID_ProjectNIDSettingUser", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property ProjectNID1() As ProjectNID
        Get
            Return Me._ProjectNID1.Entity
        End Get
        Set(value As ProjectNID)
            Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
            If (Object.Equals(previousValue, value) = False _
                        OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._ProjectNID1.Entity = Nothing
                    previousValue.ProjectNIDSettingUsers.Remove(Me)
                End If

                Me._ProjectNID1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ProjectNIDSettingUsers.Add(Me)
                    Me._ProjectNID = value.ID
                Else
                    Me._ProjectNID = New Nullable(Of Decimal)()
                End If

                Me.SendPropertyChanged("ProjectNID1")
            End If

        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Same guarded raise as in ProjectNIDReport, using this class's own shared arguments instance.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    Protected Overridable Sub SendPropertyChanged(propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub
End Class
''' <summary>
''' One instance per row of dbo.ProjectStructureType, tying a ProjectNID row to a BI_StructureType
''' row, with the same Modifier, Creator and date columns as ProjectNIDReport.
''' </summary>
<Table(Name:="dbo.ProjectStructureType")> _
Public Class ProjectStructureType
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _BI_StructureType As Nullable(Of Integer)

    Private _ProjectNID As Nullable(Of Decimal)

    Private _Modifier As Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As Nullable(Of Integer)

    Private _CreatedDate As String

    Private _BI_StructureType1 As EntityRef(Of BI_StructureType)

    Private _ProjectNID1 As EntityRef(Of ProjectNID)

    Public Sub New()
        MyBase.New()
        ' Default EntityRef values leave both references unset, so BI_StructureType and ProjectNID
        ' can be assigned directly until an object is loaded or assigned.
        Me._BI_StructureType1 = CType(Nothing, EntityRef(Of BI_StructureType))
        Me._ProjectNID1 = CType(Nothing, EntityRef(Of ProjectNID))
    End Sub

    ''' <summary>
    ''' Identity key as in ProjectNIDReport: 0 on a new object until the insert, then copied back
    ''' from the database.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(value As Decimal)
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Foreign key to BI_StructureType.ID; throws ForeignKeyReferenceAlreadyHasValueException once
    ''' BI_StructureType1 is loaded or assigned, even when the new value is Nothing.
    ''' </summary>
    <Column(Storage:="_BI_StructureType", DbType:="Int")> _
    Public Property BI_StructureType() As Nullable(Of Integer)
        Get
            Return Me._BI_StructureType
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._BI_StructureType.Equals(value) = False) Then
                If (Me._BI_StructureType1.HasLoadedOrAssignedValue = True) Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If

                Me.SendPropertyChanging()
                Me._BI_StructureType = value
                Me.SendPropertyChanged("BI_StructureType")
            End If

        End Set
    End Property

    <Column(Storage:="_ProjectNID", DbType:="Decimal(36,0)")> _
    Public Property ProjectNID() As Nullable(Of Decimal)
        Get
            Return Me._ProjectNID
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._ProjectNID.Equals(value) = False) Then
                If (Me._ProjectNID1.HasLoadedOrAssignedValue = True) Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If

                Me.SendPropertyChanging()
                Me._ProjectNID = value
                Me.SendPropertyChanged("ProjectNID")
            End If

        End Set
    End Property

    <Column(Storage:="_Modifier", DbType:="Int")> _
    Public Property Modifier() As Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._Modifier.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If

        End Set
    End Property

    ''' <summary>
    ''' As with the other NChar(10) columns, stored values are padded to ten characters, so text
    ''' read back may carry trailing spaces that make an unpadded write count as a change.
    ''' </summary>
    <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set(value As String)
            If (String.Equals(Me._ModifiedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If

        End Set
    End Property

    <Column(Storage:="_Creator", DbType:="Int")> _
    Public Property Creator() As Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._Creator.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If

        End Set
    End Property

    <Column(Storage:="_CreatedDate", DbType:="NChar(10)")> _
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set(value As String)
            If (String.Equals(Me._CreatedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Keeps BI_StructureType1 and _BI_StructureType consistent and moves this row between the
    ''' ProjectStructureTypes collections of the old and new structure types.
    ''' </summary>
    <Association(Name:="BI_StructureType_ProjectStructureType", Storage:="_BI_StructureType1", ThisKey:="BI_StructureType", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_StructureType1() As BI_StructureType
        Get
            Return Me._BI_StructureType1.Entity
        End Get
        Set(value As BI_StructureType)
            Dim previousValue As BI_StructureType = Me._BI_StructureType1.Entity
            If (Object.Equals(previousValue, value) = False _
                        OrElse (Me._BI_StructureType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_StructureType1.Entity = Nothing
                    previousValue.ProjectStructureTypes.Remove(Me)
                End If

                Me._BI_StructureType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ProjectStructureTypes.Add(Me)
                    ' Assigning a structure type whose ID is 7 sets _BI_StructureType to 7 without
                    ' raising a BI_StructureType event.
                    Me._BI_StructureType = value.ID
                Else
                    Me._BI_StructureType = New Nullable(Of Integer)()
                End If

                Me.SendPropertyChanged("BI_StructureType1")
            End If

        End Set
    End Property

    ''' <summary>
    ''' DeleteRule CASCADE is mapping metadata describing the database constraint; this setter
    ''' deletes nothing and only re-links the row, as the other association setters do.
    ''' </summary>
    <Association(Name:="ProjectNID_ProjectStructureType", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=True, DeleteRule:="CASCADE")> _
    Public Property ProjectNID1() As ProjectNID
        Get
            Return Me._ProjectNID1.Entity
        End Get
        Set(value As ProjectNID)
            Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
            If (Object.Equals(previousValue, value) = False _
                        OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._ProjectNID1.Entity = Nothing
                    previousValue.ProjectStructureTypes.Remove(Me)
                End If

                Me._ProjectNID1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ProjectStructureTypes.Add(Me)
                    ' Assigning Nothing takes the else branch and empties ProjectNID, so the row
                    ' then has no parent project key until a project is assigned again.
                    Me._ProjectNID = value.ID
                Else
                    Me._ProjectNID = New Nullable(Of Decimal)()
                End If

                Me.SendPropertyChanged("ProjectNID1")
            End If

        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raises only when a handler is attached, passing the class's shared arguments, so no
    ''' per-change allocation happens here.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Reports the property's name after the write; for association properties that is the object
    ''' property's name, so listeners on the key columns get no separate notice.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub
End Class
