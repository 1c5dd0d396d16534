' Maps rows of the dbo.OfficeRequest table to a LINQ to SQL entity. Change tracking is driven by
' the two notification events. Scalar columns live in private fields. Seven foreign-key columns
' are each paired with an EntityRef to a parent entity, and the request's files are held in an
' EntitySet. Assigning a parent reference rewrites the matching key field and moves this request
' between the parents' OfficeRequests collections. Writing a key column directly is refused once
' its reference has been loaded or assigned. Column setters raise PropertyChanging before the
' write and PropertyChanged after it, and only when the new value differs.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
Imports System.Data.Linq

''' <summary>
''' The Table attribute binds instances to dbo.OfficeRequest. Implementing both notification
''' interfaces lets LINQ to SQL learn about edits through events rather than by comparing every
''' field at submit time.
''' </summary>
<Table(Name:="dbo.OfficeRequest")>  _
Public Class OfficeRequest
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    ''' <summary>
    ''' One shared instance with an empty property name serves every PropertyChanging raised by
    ''' every OfficeRequest. Listeners therefore learn that something is about to change, but not
    ''' which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    Public Sub New()
        MyBase.New
        ' The EntitySet calls attach_OfficeRequestFiles for each file added and
        ' detach_OfficeRequestFiles for each file removed. Those callbacks keep the file's
        ' back-reference in step with this collection.
        Me._OfficeRequestFiles = New EntitySet(Of OfficeRequestFile)(AddressOf Me.attach_OfficeRequestFiles, AddressOf Me.detach_OfficeRequestFiles)
        ' Assigning Nothing to an EntityRef structure leaves it at its default: no entity and
        ' HasLoadedOrAssignedValue False. Because of that, the first assignment through each
        ' association property always runs, even when Nothing is assigned.
        Me._MW_OfficeRequestResponseType1 = Nothing
        Me._MW_OfficeRequestType1 = Nothing
        Me._UserAgent = Nothing
        Me._PersonelAgent = Nothing
        Me._BI_ProjectReqType1 = Nothing
        Me._ProjectNIDCopy1 = Nothing
        Me._ProjectNID1 = Nothing
    End Sub
    ''' <summary>
    ''' SQL Server generates the identity value. AutoSync.OnInsert copies it back into _ID after
    ''' SubmitChanges inserts the row, so a new, unsaved request holds 0 until then.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            ' Decimal is not nullable here, so plain equality decides whether anything changed.
            ' Assigning the current value raises no events.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Column(Storage:="_ProjectNIDCopy", DbType:="Decimal(36,0)")>  _
    Public Property ProjectNIDCopy() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNIDCopy
        End Get
        Set
            ' Nullable Equals treats two empty values as equal, but an empty value and 0 as
            ' different. Assigning 0 over Nothing therefore counts as a change and is tracked.
            If (Me._ProjectNIDCopy.Equals(value) = false) Then
                ' Once ProjectNIDCopy1 has been loaded or assigned, the key may only change by
                ' assigning a different ProjectNIDCopy1. That keeps the key and the referenced
                ' entity from disagreeing.
                If (Me._ProjectNIDCopy1.HasLoadedOrAssignedValue = true) Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._ProjectNIDCopy = value
                Me.SendPropertyChanged("ProjectNIDCopy")
            End If
        End Set
    End Property
    
    <Column(Storage:="_ProjectNID", DbType:="Decimal(36,0)")>  _
    Public Property ProjectNID() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNID
        End Get
        Set
            If (Me._ProjectNID.Equals(value) = false) Then
                ' This is the same guard as ProjectNIDCopy, tied to the ProjectNID1 reference.
                If (Me._ProjectNID1.HasLoadedOrAssignedValue = true) Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._ProjectNID = value
                Me.SendPropertyChanged("ProjectNID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' District has no association, so any value, including Nothing, is accepted without a
    ''' reference check.
    ''' </summary>
    <Column(Storage:="_District", DbType:="SmallInt")>  _
    Public Property District() As System.Nullable(Of Short)
        Get
            Return Me._District
        End Get
        Set
            If (Me._District.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._District = value
                Me.SendPropertyChanged("District")
            End If
        End Set
    End Property
    
    <Column(Storage:="_NID", DbType:="NVarChar(50)")>  _
    Public Property NID() As String
        Get
            Return Me._NID
        End Get
        Set
            ' The shared String.Equals handles Nothing on either side. Nothing and an empty string
            ' are not equal, so replacing one with the other raises both events.
            If (String.Equals(Me._NID, value) = false) Then
                Me.SendPropertyChanging
                Me._NID = value
                Me.SendPropertyChanged("NID")
            End If
        End Set
    End Property
    
    <Column(Storage:="_MW_OfficeRequestType", DbType:="SmallInt")>  _
    Public Property MW_OfficeRequestType() As System.Nullable(Of Short)
        Get
            Return Me._MW_OfficeRequestType
        End Get
        Set
            If (Me._MW_OfficeRequestType.Equals(value) = false) Then
                ' The guard is tied to MW_OfficeRequestType1. Change this key through that
                ' reference once it has been loaded or assigned.
                If (Me._MW_OfficeRequestType1.HasLoadedOrAssignedValue = true) Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_OfficeRequestType = value
                Me.SendPropertyChanged("MW_OfficeRequestType")
            End If
        End Set
    End Property
    
    <Column(Storage:="_UserAgentRequest", DbType:="Int")>  _
    Public Property UserAgentRequest() As System.Nullable(Of Integer)
        Get
            Return Me._UserAgentRequest
        End Get
        Set
            If (Me._UserAgentRequest.Equals(value) = false) Then
                ' The guard here checks the _UserAgent reference even though the column is named
                ' UserAgentRequest. The association pairs these two names.
                If (Me._UserAgent.HasLoadedOrAssignedValue = true) Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._UserAgentRequest = value
                Me.SendPropertyChanged("UserAgentRequest")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The request time is stored as text. No parsing or format check happens here, so any string
    ''' up to the column width is accepted.
    ''' </summary>
    <Column(Storage:="_RequestDateTime", DbType:="NVarChar(50)")>  _
    Public Property RequestDateTime() As String
        Get
            Return Me._RequestDateTime
        End Get
        Set
            If (String.Equals(Me._RequestDateTime, value) = false) Then
                Me.SendPropertyChanging
                Me._RequestDateTime = value
                Me.SendPropertyChanged("RequestDateTime")
            End If
        End Set
    End Property
    
    <Column(Storage:="_ResponseDateTime", DbType:="NVarChar(50)")>  _
    Public Property ResponseDateTime() As String
        Get
            Return Me._ResponseDateTime
        End Get
        Set
            If (String.Equals(Me._ResponseDateTime, value) = false) Then
                Me.SendPropertyChanging
                Me._ResponseDateTime = value
                Me.SendPropertyChanged("ResponseDateTime")
            End If
        End Set
    End Property
    
    <Column(Storage:="_PersonelAgentResponse", DbType:="Decimal(18,0)")>  _
    Public Property PersonelAgentResponse() As System.Nullable(Of Decimal)
        Get
            Return Me._PersonelAgentResponse
        End Get
        Set
            If (Me._PersonelAgentResponse.Equals(value) = false) Then
                ' This key is guarded by the PersonelAgent reference. Its column is Decimal(18,0),
                ' while the project keys above use Decimal(36,0).
                If (Me._PersonelAgent.HasLoadedOrAssignedValue = true) Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._PersonelAgentResponse = value
                Me.SendPropertyChanged("PersonelAgentResponse")
            End If
        End Set
    End Property
    
    <Column(Storage:="_MW_OfficeRequestResponseType", DbType:="SmallInt")>  _
    Public Property MW_OfficeRequestResponseType() As System.Nullable(Of Short)
        Get
            Return Me._MW_OfficeRequestResponseType
        End Get
        Set
            If (Me._MW_OfficeRequestResponseType.Equals(value) = false) Then
                ' The guard is tied to MW_OfficeRequestResponseType1, as with the request type
                ' key.
                If (Me._MW_OfficeRequestResponseType1.HasLoadedOrAssignedValue = true) Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_OfficeRequestResponseType = value
                Me.SendPropertyChanged("MW_OfficeRequestResponseType")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The comment columns are NVarChar(2500). No length check happens in the setter, so an
    ''' over-long value only fails when the database receives it.
    ''' </summary>
    <Column(Storage:="_PersonelComment", DbType:="NVarChar(2500)")>  _
    Public Property PersonelComment() As String
        Get
            Return Me._PersonelComment
        End Get
        Set
            If (String.Equals(Me._PersonelComment, value) = false) Then
                Me.SendPropertyChanging
                Me._PersonelComment = value
                Me.SendPropertyChanged("PersonelComment")
            End If
        End Set
    End Property
    
    <Column(Storage:="_UserComment", DbType:="NVarChar(2500)")>  _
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
    
    ''' <summary>
    ''' NChar(10) is fixed width. SQL Server pads shorter values with spaces, so a value read back
    ''' can differ from the one assigned, and re-assigning the unpadded text counts as a change.
    ''' </summary>
    <Column(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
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
    
    ''' <summary>
    ''' Modifier and Creator have no association, so nothing here checks that they match any other
    ''' row.
    ''' </summary>
    <Column(Storage:="_Modifier", DbType:="Int")>  _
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
    
    <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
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
    
    <Column(Storage:="_Creator", DbType:="Int")>  _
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
    
    ''' <summary>
    ''' Both print columns are free text of up to 250 characters and are stored exactly as given.
    ''' </summary>
    <Column(Storage:="_PrintDateAndTimeNID", DbType:="NVarChar(250)")>  _
    Public Property PrintDateAndTimeNID() As String
        Get
            Return Me._PrintDateAndTimeNID
        End Get
        Set
            If (String.Equals(Me._PrintDateAndTimeNID, value) = false) Then
                Me.SendPropertyChanging
                Me._PrintDateAndTimeNID = value
                Me.SendPropertyChanged("PrintDateAndTimeNID")
            End If
        End Set
    End Property
    
    <Column(Storage:="_PrintDateAndTimeLetter", DbType:="NVarChar(250)")>  _
    Public Property PrintDateAndTimeLetter() As String
        Get
            Return Me._PrintDateAndTimeLetter
        End Get
        Set
            If (String.Equals(Me._PrintDateAndTimeLetter, value) = false) Then
                Me.SendPropertyChanging
                Me._PrintDateAndTimeLetter = value
                Me.SendPropertyChanged("PrintDateAndTimeLetter")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The archive number is held as text, so leading zeros and non-digit characters are kept as
    ''' written.
    ''' </summary>
    <Column(Storage:="_ArchiveNumber", DbType:="NVarChar(50)")>  _
    Public Property ArchiveNumber() As String
        Get
            Return Me._ArchiveNumber
        End Get
        Set
            If (String.Equals(Me._ArchiveNumber, value) = false) Then
                Me.SendPropertyChanging
                Me._ArchiveNumber = value
                Me.SendPropertyChanged("ArchiveNumber")
            End If
        End Set
    End Property
    
    <Column(Storage:="_ArchiveComment", DbType:="NVarChar(250)")>  _
    Public Property ArchiveComment() As String
        Get
            Return Me._ArchiveComment
        End Get
        Set
            If (String.Equals(Me._ArchiveComment, value) = false) Then
                Me.SendPropertyChanging
                Me._ArchiveComment = value
                Me.SendPropertyChanged("ArchiveComment")
            End If
        End Set
    End Property
    
    <Column(Storage:="_BI_ProjectReqType", DbType:="Int")>  _
    Public Property BI_ProjectReqType() As System.Nullable(Of Integer)
        Get
            Return Me._BI_ProjectReqType
        End Get
        Set
            If (Me._BI_ProjectReqType.Equals(value) = false) Then
                ' The key is guarded by BI_ProjectReqType1. The column is Int, and the association
                ' setter narrows the parent's ID to Integer to match.
                If (Me._BI_ProjectReqType1.HasLoadedOrAssignedValue = true) Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._BI_ProjectReqType = value
                Me.SendPropertyChanged("BI_ProjectReqType")
            End If
        End Set
    End Property
    
    <Column(Storage:="_OfficeComment", DbType:="NVarChar(2500)")>  _
    Public Property OfficeComment() As String
        Get
            Return Me._OfficeComment
        End Get
        Set
            If (String.Equals(Me._OfficeComment, value) = false) Then
                Me.SendPropertyChanging
                Me._OfficeComment = value
                Me.SendPropertyChanged("OfficeComment")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' This is the one-to-many side: the files whose OfficeRequest column equals this request's ID.
    ''' The set is filled from the database when first enumerated, unless it was loaded or assigned
    ''' first.
    ''' </summary>
    <Association(Name:="OfficeRequest_OfficeRequestFile", Storage:="_OfficeRequestFiles", ThisKey:="ID", OtherKey:="OfficeRequest")>  _
    Public Property OfficeRequestFiles() As EntitySet(Of OfficeRequestFile)
        Get
            Return Me._OfficeRequestFiles
        End Get
        Set
            ' Assign replaces the set's contents with the given files. Each file removed or added
            ' goes through the detach or attach callback, so back-references follow. No change
            ' events are raised by this setter itself.
            Me._OfficeRequestFiles.Assign(value)
        End Set
    End Property
    
    ''' <summary>
    ''' IsForeignKey marks this side as the holder of the key. MW_OfficeRequestResponseType stores
    ''' the parent's ID, and OfficeRequests on the parent lists this request.
    ''' </summary>
    <Association(Name:="MW_OfficeRequestResponseType_OfficeRequest", Storage:="_MW_OfficeRequestResponseType1", ThisKey:="MW_OfficeRequestResponseType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_OfficeRequestResponseType1() As MW_OfficeRequestResponseType
        Get
            Return Me._MW_OfficeRequestResponseType1.Entity
        End Get
        Set
            Dim previousValue As MW_OfficeRequestResponseType = Me._MW_OfficeRequestResponseType1.Entity
            ' The setter proceeds when the entity differs, or when the reference was never loaded
            ' or assigned. The second case makes a first assignment of Nothing mark the reference
            ' as assigned.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_OfficeRequestResponseType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    ' The reference is emptied before calling Remove. If Remove leads back into
                    ' this setter with Nothing, it finds an empty, assigned reference and returns
                    ' without looping.
                    Me._MW_OfficeRequestResponseType1.Entity = Nothing
                    previousValue.OfficeRequests.Remove(Me)
                End If
                ' The entity is stored before Add for a similar reason. A re-entrant assignment of
                ' the same parent during Add sees an equal, assigned reference and does nothing.
                Me._MW_OfficeRequestResponseType1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.OfficeRequests.Add(Me)
                    ' The backing field is written directly because the
                    ' MW_OfficeRequestResponseType setter would now throw, its reference being
                    ' assigned. The parent ID is narrowed to Short, so it must fit in -32768 to
                    ' 32767.
                    Me._MW_OfficeRequestResponseType = CType(value.ID,Short)
                Else
                    ' Clearing the reference also clears the key. The row is then saved with a
                    ' NULL in this column.
                    Me._MW_OfficeRequestResponseType = Nothing
                End If
                Me.SendPropertyChanged("MW_OfficeRequestResponseType1")
            End If
        End Set
    End Property
    
    <Association(Name:="MW_OfficeRequestType_OfficeRequest", Storage:="_MW_OfficeRequestType1", ThisKey:="MW_OfficeRequestType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_OfficeRequestType1() As MW_OfficeRequestType
        Get
            Return Me._MW_OfficeRequestType1.Entity
        End Get
        Set
            Dim previousValue As MW_OfficeRequestType = Me._MW_OfficeRequestType1.Entity
            ' This follows the same pattern as MW_OfficeRequestResponseType1: detach from the old
            ' parent, attach to the new one, then copy its ID into the key field.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_OfficeRequestType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MW_OfficeRequestType1.Entity = Nothing
                    previousValue.OfficeRequests.Remove(Me)
                End If
                Me._MW_OfficeRequestType1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.OfficeRequests.Add(Me)
                    ' The parent ID is narrowed to Short to match the SmallInt column.
                    Me._MW_OfficeRequestType = CType(value.ID,Short)
                Else
                    Me._MW_OfficeRequestType = Nothing
                End If
                Me.SendPropertyChanged("MW_OfficeRequestType1")
            End If
        End Set
    End Property
    
    <Association(Name:="UserAgent_OfficeRequest", Storage:="_UserAgent", ThisKey:="UserAgentRequest", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property UserAgent() As UserAgent
        Get
            Return Me._UserAgent.Entity
        End Get
        Set
            Dim previousValue As UserAgent = Me._UserAgent.Entity
            ' The same reference-swap pattern keeps the UserAgentRequest field and the agent's
            ' OfficeRequests collection in step.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._UserAgent.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._UserAgent.Entity = Nothing
                    previousValue.OfficeRequests.Remove(Me)
                End If
                Me._UserAgent.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.OfficeRequests.Add(Me)
                    ' The agent ID is converted to Integer for the Int column UserAgentRequest.
                    Me._UserAgentRequest = CType(value.ID,Integer)
                Else
                    Me._UserAgentRequest = Nothing
                End If
                Me.SendPropertyChanged("UserAgent")
            End If
        End Set
    End Property
    
    <Association(Name:="PersonelAgent_OfficeRequest", Storage:="_PersonelAgent", ThisKey:="PersonelAgentResponse", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property PersonelAgent() As PersonelAgent
        Get
            Return Me._PersonelAgent.Entity
        End Get
        Set
            Dim previousValue As PersonelAgent = Me._PersonelAgent.Entity
            ' The same pattern drives PersonelAgentResponse from the assigned agent.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._PersonelAgent.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._PersonelAgent.Entity = Nothing
                    previousValue.OfficeRequests.Remove(Me)
                End If
                Me._PersonelAgent.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.OfficeRequests.Add(Me)
                    ' The agent ID is converted to Decimal for the Decimal(18,0) column. Decimal
                    ' holds that range without loss.
                    Me._PersonelAgentResponse = CType(value.ID,Decimal)
                Else
                    Me._PersonelAgentResponse = Nothing
                End If
                Me.SendPropertyChanged("PersonelAgent")
            End If
        End Set
    End Property
    
    <Association(Name:="BI_ProjectReqType_OfficeRequest", Storage:="_BI_ProjectReqType1", ThisKey:="BI_ProjectReqType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property BI_ProjectReqType1() As BI_ProjectReqType
        Get
            Return Me._BI_ProjectReqType1.Entity
        End Get
        Set
            Dim previousValue As BI_ProjectReqType = Me._BI_ProjectReqType1.Entity
            ' The same pattern drives BI_ProjectReqType from the assigned parent.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._BI_ProjectReqType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._BI_ProjectReqType1.Entity = Nothing
                    previousValue.OfficeRequests.Remove(Me)
                End If
                Me._BI_ProjectReqType1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.OfficeRequests.Add(Me)
                    Me._BI_ProjectReqType = CType(value.ID,Integer)
                Else
                    Me._BI_ProjectReqType = Nothing
                End If
                Me.SendPropertyChanged("BI_ProjectReqType1")
            End If
        End Set
    End Property
    
    <Association(Name:="ProjectNIDCopy_OfficeRequest", Storage:="_ProjectNIDCopy1", ThisKey:="ProjectNIDCopy", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property ProjectNIDCopy1() As ProjectNIDCopy
        Get
            Return Me._ProjectNIDCopy1.Entity
        End Get
        Set
            Dim previousValue As ProjectNIDCopy = Me._ProjectNIDCopy1.Entity
            ' The same pattern drives ProjectNIDCopy from the assigned parent.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._ProjectNIDCopy1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._ProjectNIDCopy1.Entity = Nothing
                    previousValue.OfficeRequests.Remove(Me)
                End If
                Me._ProjectNIDCopy1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.OfficeRequests.Add(Me)
                    Me._ProjectNIDCopy = CType(value.ID,Decimal)
                Else
                    Me._ProjectNIDCopy = Nothing
                End If
                Me.SendPropertyChanged("ProjectNIDCopy1")
            End If
        End Set
    End Property
    
    <Association(Name:="ProjectNID_OfficeRequest", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property ProjectNID1() As ProjectNID
        Get
            Return Me._ProjectNID1.Entity
        End Get
        Set
            Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
            ' The same pattern drives ProjectNID from the assigned parent. This reference and
            ' ProjectNIDCopy1 are independent, so they may point at different rows.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._ProjectNID1.Entity = Nothing
                    previousValue.OfficeRequests.Remove(Me)
                End If
                Me._ProjectNID1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.OfficeRequests.Add(Me)
                    Me._ProjectNID = CType(value.ID,Decimal)
                Else
                    Me._ProjectNID = Nothing
                End If
                Me.SendPropertyChanged("ProjectNID1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        ' No event is raised when no handler is subscribed. When one is, the shared empty-name
        ' arguments are passed, so no allocation happens per change.
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' A new PropertyChangedEventArgs carrying the property's name is created only when someone
        ' is listening.
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' This runs when a file is added to OfficeRequestFiles. Raising PropertyChanging first records
    ''' this request as changing. Setting the file's OfficeRequest1 then points the file back at
    ''' this request.
    ''' </summary>
    Private Sub attach_OfficeRequestFiles(ByVal entity As OfficeRequestFile)
        Me.SendPropertyChanging
        entity.OfficeRequest1 = Me
    End Sub
    
    ''' <summary>
    ''' This runs when a file is removed from OfficeRequestFiles. The file's OfficeRequest1 is
    ''' cleared, so the file no longer refers to this request.
    ''' </summary>
    Private Sub detach_OfficeRequestFiles(ByVal entity As OfficeRequestFile)
        Me.SendPropertyChanging
        entity.OfficeRequest1 = Nothing
    End Sub
    
    ''' <summary>
    ''' This holds 0 for a new request until an insert writes the generated identity back into it.
    ''' </summary>
    Private _ID As Decimal
    
    Private _ProjectNIDCopy As System.Nullable(Of Decimal)
    
    Private _ProjectNID As System.Nullable(Of Decimal)
    
    Private _District As System.Nullable(Of Short)
    
    Private _NID As String
    
    Private _MW_OfficeRequestType As System.Nullable(Of Short)
    
    Private _UserAgentRequest As System.Nullable(Of Integer)
    
    Private _RequestDateTime As String
    
    Private _ResponseDateTime As String
    
    Private _PersonelAgentResponse As System.Nullable(Of Decimal)
    
    Private _MW_OfficeRequestResponseType As System.Nullable(Of Short)
    
    Private _PersonelComment As String
    
    Private _UserComment As String
    
    Private _CreatedDate As String
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _PrintDateAndTimeNID As String
    
    Private _PrintDateAndTimeLetter As String
    
    Private _ArchiveNumber As String
    
    Private _ArchiveComment As String
    
    Private _BI_ProjectReqType As System.Nullable(Of Integer)
    
    Private _OfficeComment As String
    
    ''' <summary>
    ''' This field is always non-Nothing after construction. The OfficeRequestFiles setter relies on
    ''' that by calling Assign without a check.
    ''' </summary>
    Private _OfficeRequestFiles As EntitySet(Of OfficeRequestFile)
    
    ''' <summary>
    ''' Each EntityRef below holds the parent entity for one key field above. Its
    ''' HasLoadedOrAssignedValue decides whether that key can still be set directly.
    ''' </summary>
    Private _MW_OfficeRequestResponseType1 As EntityRef(Of MW_OfficeRequestResponseType)
    
    Private _MW_OfficeRequestType1 As EntityRef(Of MW_OfficeRequestType)
    
    Private _UserAgent As EntityRef(Of UserAgent)
    
    Private _PersonelAgent As EntityRef(Of PersonelAgent)
    
    Private _BI_ProjectReqType1 As EntityRef(Of BI_ProjectReqType)
    
    Private _ProjectNIDCopy1 As EntityRef(Of ProjectNIDCopy)
    
    Private _ProjectNID1 As EntityRef(Of ProjectNID)
    
End Class
