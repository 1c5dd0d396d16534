' Maps one row of dbo.OwnerProjectFile for LINQ to SQL. Each column property reads and writes a
' private backing field, and two association properties hold the parent OwnerProject and
' BI_ArchiveFileType rows in EntityRef fields. Every column setter follows the same order: it
' skips unchanged values, calls the Changing hook, raises PropertyChanging, stores the field,
' raises PropertyChanged and then calls the Changed hook. The key columns OwnerProject and
' BI_ArchiveFileType share state with their association properties. Once an EntityRef is loaded or
' assigned, its key changes only through the association setter, which writes the key field itself
' and keeps the parent's OwnerProjectFiles collection in step.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel
Imports System

''' <summary>
''' The Table attribute binds the class to dbo.OwnerProjectFile. Every Column and Association
''' attribute below names its backing field through Storage, so LINQ to SQL reads and fills rows
''' through the fields, not through the setters, and raises no change events while loading.
''' </summary>
<Table(Name:="dbo.OwnerProjectFile")>
Public Class OwnerProjectFile
    Implements INotifyPropertyChanging, INotifyPropertyChanged


    Private _ID As Decimal

    Private _OwnerProject As System.Nullable(Of Decimal)

    Private _BI_ArchiveFileType As System.Nullable(Of Short)

    Private _FileURL As String

    Private _MW_GasRequestStause As System.Nullable(Of Short)

    Private _CreatedDate As String

    Private _Description As String

    Private _MemberCore As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Holds the BI_ArchiveFileType row this file refers to. Its HasLoadedOrAssignedValue flag
    ''' decides whether the scalar BI_ArchiveFileType key may still be set directly.
    ''' </summary>
    Private _BI_ArchiveFileType1 As EntityRef(Of BI_ArchiveFileType)

    Private _OwnerProject1 As EntityRef(Of OwnerProject)

    ''' <summary>
    ''' Resetting both EntityRef fields leaves them empty and marked as neither loaded nor assigned,
    ''' so the key setters accept a value until an association is attached. OnCreated runs last, so
    ''' any hook sees a finished object.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me._BI_ArchiveFileType1 = Nothing
        Me._OwnerProject1 = Nothing
        OnCreated()
    End Sub

    ''' <summary>
    ''' The database fills ID as an identity. With AutoSync.OnInsert, LINQ to SQL copies the
    ''' generated value back into _ID after the row is inserted, so a new object reads 0 until then.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' Equal values return early, so assigning the same ID again raises no events and
            ' records no change.
            If ((Me._ID = value) _
                        = False) Then
                Me.OnID_Changing(value)
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
                Me.OnID_Changed()
            End If
        End Set
    End Property

    <Column(Storage:="_OwnerProject", DbType:="Decimal(36,0)")>
    Public Property OwnerProject() As System.Nullable(Of Decimal)
        Get
            Return Me._OwnerProject
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Object.Equals compares the boxed nullable values, so Nothing equals Nothing and 5
            ' equals 5. Only a real change goes further.
            If (Object.Equals(Me._OwnerProject, value) = False) Then
                ' Once OwnerProject1 has been loaded or assigned, the key and the entity must
                ' agree, so a direct key change throws. Change OwnerProject1 instead, because that
                ' setter writes this key field itself.
                If Me._OwnerProject1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.OnOwnerProject_Changing(value)
                Me.SendPropertyChanging()
                Me._OwnerProject = value
                Me.SendPropertyChanged("OwnerProject")
                Me.OnOwnerProject_Changed()
            End If
        End Set
    End Property

    <Column(Storage:="_BI_ArchiveFileType", DbType:="SmallInt")>
    Public Property BI_ArchiveFileType() As System.Nullable(Of Short)
        Get
            Return Me._BI_ArchiveFileType
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Object.Equals(Me._BI_ArchiveFileType, value) = False) Then
                ' This is the same guard as on OwnerProject. While BI_ArchiveFileType1 is loaded
                ' or assigned, only the association setter may change this key.
                If Me._BI_ArchiveFileType1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.OnBI_ArchiveFileType_Changing(value)
                Me.SendPropertyChanging()
                Me._BI_ArchiveFileType = value
                Me.SendPropertyChanged("BI_ArchiveFileType")
                Me.OnBI_ArchiveFileType_Changed()
            End If
        End Set
    End Property

    <Column(Storage:="_FileURL", DbType:="NVarChar(250)")>
    Public Property FileURL() As String
        Get
            Return Me._FileURL
        End Get
        Set(ByVal value As String)
            ' String.Equals treats Nothing and an empty string as different, so switching between
            ' them counts as a change and raises both events.
            If (String.Equals(Me._FileURL, value) = False) Then
                Me.OnFileURL_Changing(value)
                Me.SendPropertyChanging()
                Me._FileURL = value
                Me.SendPropertyChanged("FileURL")
                Me.OnFileURL_Changed()
            End If
        End Set
    End Property

    <Column(Storage:="_MW_GasRequestStause", DbType:="SmallInt")>
    Public Property MW_GasRequestStause() As System.Nullable(Of Short)
        Get
            Return Me._MW_GasRequestStause
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Object.Equals(Me._MW_GasRequestStause, value) = False) Then
                Me.OnMW_GasRequestStause_Changing(value)
                Me.SendPropertyChanging()
                Me._MW_GasRequestStause = value
                Me.SendPropertyChanged("MW_GasRequestStause")
                Me.OnMW_GasRequestStause_Changed()
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10) is fixed-length, so the database pads shorter values with spaces. An 8-character
    ''' value comes back with 2 trailing spaces, and the exact String.Equals check then treats it as
    ''' different from the unpadded string.
    ''' </summary>
    <Column(Storage:="_CreatedDate", DbType:="NChar(10)")>
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._CreatedDate, value) = False) Then
                Me.OnCreatedDate_Changing(value)
                Me.SendPropertyChanging()
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
                Me.OnCreatedDate_Changed()
            End If
        End Set
    End Property

    <Column(Storage:="_Description", DbType:="NVarChar(250)")>
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Description, value) = False) Then
                Me.OnDescription_Changing(value)
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
                Me.OnDescription_Changed()
            End If
        End Set
    End Property

    <Column(Storage:="_MemberCore", DbType:="Decimal(36,0)")>
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Object.Equals(Me._MemberCore, value) = False) Then
                Me.OnMemberCore_Changing(value)
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
                Me.OnMemberCore_Changed()
            End If
        End Set
    End Property

    <Association(Name:="BI_ArchiveFileType_OwnerProjectFile", Storage:="_BI_ArchiveFileType1", ThisKey:="BI_ArchiveFileType", OtherKey:="ID", IsForeignKey:=True)>
    Public Property BI_ArchiveFileType1() As BI_ArchiveFileType
        Get
            Return Me._BI_ArchiveFileType1.Entity
        End Get
        Set(ByVal value As BI_ArchiveFileType)
            Dim previousValue As BI_ArchiveFileType = Me._BI_ArchiveFileType1.Entity
            ' The setter runs when the entity differs or when the reference has never been loaded
            ' or assigned. Because of the second case, even a first assignment of Nothing goes
            ' through and marks the reference as assigned.
            If (Object.Equals(previousValue, value) = False OrElse Me._BI_ArchiveFileType1.HasLoadedOrAssignedValue = False) Then
                Me.SendPropertyChanging()
                ' The reference is cleared before Remove. If the old parent's collection then
                ' calls this setter with Nothing, the check above finds no change and the call
                ' does not recurse.
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_ArchiveFileType1.Entity = Nothing
                    previousValue.OwnerProjectFiles.Remove(Me)
                End If
                Me._BI_ArchiveFileType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerProjectFiles.Add(Me)
                    ' The key field is written directly because the BI_ArchiveFileType property
                    ' setter would throw now that the reference is assigned. No PropertyChanged is
                    ' raised for the key itself, only for BI_ArchiveFileType1.
                    Me._BI_ArchiveFileType = value.ID
                Else
                    Me._BI_ArchiveFileType = Nothing
                End If
                Me.SendPropertyChanged("BI_ArchiveFileType1")
            End If
        End Set
    End Property

    <Association(Name:="OwnerProject_OwnerProjectFile", Storage:="_OwnerProject1", ThisKey:="OwnerProject", OtherKey:="ID", IsForeignKey:=True)>
    Public Property OwnerProject1() As OwnerProject
        Get
            Return Me._OwnerProject1.Entity
        End Get
        Set(ByVal value As OwnerProject)
            Dim previousValue As OwnerProject = Me._OwnerProject1.Entity
            If (Object.Equals(previousValue, value) = False OrElse Me._OwnerProject1.HasLoadedOrAssignedValue = False) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._OwnerProject1.Entity = Nothing
                    previousValue.OwnerProjectFiles.Remove(Me)
                End If
                ' Example: moving a file from an OwnerProject with ID 5 to one with ID 7 clears
                ' the reference, removes the file from project 5's OwnerProjectFiles, stores
                ' project 7, adds the file to project 7's collection and sets _OwnerProject to 7.
                Me._OwnerProject1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.OwnerProjectFiles.Add(Me)
                    Me._OwnerProject = value.ID
                Else
                    ' Assigning Nothing detaches the file from any parent and clears the key, so
                    ' the row is saved with a null OwnerProject.
                    Me._OwnerProject = Nothing
                End If
                Me.SendPropertyChanged("OwnerProject1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' One shared args instance with an empty property name serves every PropertyChanging raise.
    ''' Listeners therefore learn only that this object is about to change, not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the backing delegate field VB declares for the PropertyChanging
        ' event. Checking it skips the raise when nothing has subscribed.
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' Unlike the changing event, each raise builds new args that carry the property name,
            ' such as "FileURL" or "OwnerProject1".
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub


    Partial Private Sub OnCreated()

    End Sub
    Partial Private Sub OnID_Changing(ByVal value As Decimal)

    End Sub
    Partial Private Sub OnID_Changed()

    End Sub
    Partial Private Sub OnOwnerProject_Changing(ByVal value As System.Nullable(Of Decimal))

    End Sub
    Partial Private Sub OnOwnerProject_Changed()

    End Sub
    Partial Private Sub OnBI_ArchiveFileType_Changing(ByVal value As System.Nullable(Of Short))

    End Sub
    Partial Private Sub OnBI_ArchiveFileType_Changed()

    End Sub
    Partial Private Sub OnFileURL_Changing(ByVal value As String)

    End Sub
    Partial Private Sub OnFileURL_Changed()

    End Sub
    Partial Private Sub OnMW_GasRequestStause_Changing(ByVal value As System.Nullable(Of Short))

    End Sub
    Partial Private Sub OnMW_GasRequestStause_Changed()

    End Sub
    Partial Private Sub OnCreatedDate_Changing(ByVal value As String)

    End Sub
    Partial Private Sub OnCreatedDate_Changed()

    End Sub
    Partial Private Sub OnDescription_Changing(ByVal value As String)

    End Sub
    Partial Private Sub OnDescription_Changed()

    End Sub
    Partial Private Sub OnMemberCore_Changing(ByVal value As System.Nullable(Of Decimal))

    End Sub
    Partial Private Sub OnMemberCore_Changed()

    End Sub
End Class
