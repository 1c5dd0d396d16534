' Maps one row of the dbo.OwnerSanad table to a LINQ to SQL entity that reports its own changes.
' Scalar properties hold column values. Five foreign-key columns are each paired with an
' EntityRef-backed association property, and the two sides are kept consistent: setting the
' association writes the key field directly and updates the related entity's OwnerSanads
' collection, while setting the raw key throws once the association holds a value. A setter raises
' PropertyChanging before it stores and PropertyChanged after, which lets the DataContext record
' the original state before the row is mutated.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


''' <summary>
''' The Column attributes below name a Storage field, so LINQ to SQL reads and writes those private
''' fields directly when it materializes rows, bypassing the setters and their notifications.
''' </summary>
<Table(Name:="dbo.OwnerSanad")>
Public Class OwnerSanad
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance is reused for every PropertyChanging event across all entities, so no
    ''' allocation happens per change. Its empty property name reports only that some property is
    ''' about to change, not which one.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Backing fields mirror the table columns, and nullable types match nullable columns. The ID
    ''' field is the only non-nullable value here, matching its NOT NULL key column.
    ''' </summary>
    Private _ID As Decimal
    Private _Description As String
    Private _ProjectNID As Nullable(Of Decimal)
    Private _ProjectNIDCopy As Nullable(Of Decimal)
    Private _MemberCore As Nullable(Of Decimal)
    Private _SanadDate As String
    Private _SavadValue As Nullable(Of Long)
    Private _MW_MemberCourse As Nullable(Of Short)
    Private _MW_MemberTask As Nullable(Of Short)
    Private _PrintDateTime As String
    Private _SanadTime As String
    Private _ConfirmDateAndTime As String
    Private _ConfirmUserFullName As String
    Private _ConfirmIP As String
    Private _FishNO As Nullable(Of Decimal)
    Private _MW_Validation As Nullable(Of Short)
    Private _UnValidDateTime As String
    Private _UnValidComment As String
    Private _ESISanadSettingSplit As Nullable(Of Integer)
    Private _MemberCoreActivityID As Nullable(Of Decimal)
    Private _BI_TariffGroupProject As Nullable(Of Integer)
    Private _PayValue As Nullable(Of Integer)
    ''' <summary>
    ''' These EntityRef fields hold the related entity objects. They are distinct from the
    ''' like-named key fields above, which hold only the raw foreign-key values.
    ''' </summary>
    Private _BI_TariffGroupProject1 As EntityRef(Of BI_TariffGroupProject)
    Private _ESISanadSettingSplit1 As EntityRef(Of ESISanadSettingSplit)
    Private _ProjectNIDCopy1 As EntityRef(Of ProjectNIDCopy)
    Private _ProjectNID1 As EntityRef(Of ProjectNID)
    Private _MemberCore1 As EntityRef(Of MemberCore)

#Region "Methods"

    ''' <summary>
    ''' EntityRef is a structure, so CType(Nothing, ...) yields its default value: no entity and no
    ''' deferred source. HasLoadedOrAssignedValue therefore stays False until an association is
    ''' loaded or assigned, which keeps the raw key setters writable on a fresh object.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me._BI_TariffGroupProject1 = CType(Nothing, EntityRef(Of BI_TariffGroupProject))
        Me._ESISanadSettingSplit1 = CType(Nothing, EntityRef(Of ESISanadSettingSplit))
        Me._ProjectNIDCopy1 = CType(Nothing, EntityRef(Of ProjectNIDCopy))
        Me._ProjectNID1 = CType(Nothing, EntityRef(Of ProjectNID))
        Me._MemberCore1 = CType(Nothing, EntityRef(Of MemberCore))
    End Sub

#End Region

    ''' <summary>
    ''' The database assigns the identity value on insert. AutoSync.OnInsert makes LINQ to SQL read
    ''' the generated value back into _ID after SubmitChanges, so a new object has ID 0 until then.
    ''' Decimal(36,0) holds whole numbers only.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(value As Decimal)
            ' Assigning the value already held is a no-op, so no change notification is raised and
            ' the change tracker sees no edit.
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_Description", DbType:="NVarChar(2500)")>
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(value As String)
            ' The shared String.Equals tolerates Nothing on either side, and two Nothings count as
            ' equal. An empty string and Nothing are not equal, so switching between them does
            ' raise both notifications.
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This foreign-key column backs the ProjectNID1 association, which matches it against the
    ''' related entity's ID.
    ''' </summary>
    <Column(Storage:="_ProjectNID", DbType:="Decimal(36,0)")>
    Public Property ProjectNID() As Nullable(Of Decimal)
        Get
            Return Me._ProjectNID
        End Get
        Set(value As Nullable(Of Decimal))
            ' Nullable.Equals treats two empty values as equal and an empty value against a number
            ' as different. For example, if the field is empty and the value is 5, the values
            ' differ and the setter proceeds.
            If (Me._ProjectNID.Equals(value) = False) Then
                ' Once the association entity is loaded or assigned, changing only the key would
                ' leave it pointing at a different row than the entity. The setter therefore
                ' throws, and the change must go through ProjectNID1. This check runs only when
                ' the value actually differs, so re-assigning the same key still succeeds.
                If Me._ProjectNID1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                ' Notifying before the write lets a listening change tracker capture the original
                ' values first. Reversing the order would record the new value as the original.
                Me.SendPropertyChanging()
                Me._ProjectNID = value
                Me.SendPropertyChanged("ProjectNID")
            End If
        End Set
    End Property

    <Column(Storage:="_ProjectNIDCopy", DbType:="Decimal(36,0)")>
    Public Property ProjectNIDCopy() As Nullable(Of Decimal)
        Get
            Return Me._ProjectNIDCopy
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._ProjectNIDCopy.Equals(value) = False) Then
                ' This is the same guard as ProjectNID, tied to the ProjectNIDCopy1 association.
                If Me._ProjectNIDCopy1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._ProjectNIDCopy = value
                Me.SendPropertyChanged("ProjectNIDCopy")
            End If
        End Set
    End Property

    <Column(Storage:="_MemberCore", DbType:="Decimal(36,0)")>
    Public Property MemberCore() As Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._MemberCore.Equals(value) = False) Then
                ' This is the same guard, tied to the MemberCore1 association.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10) is fixed length, so SQL Server pads shorter values with spaces. A value read back
    ''' can then carry trailing spaces and compare unequal to the unpadded string in this setter.
    ''' </summary>
    <Column(Storage:="_SanadDate", DbType:="NChar(10)")>
    Public Property SanadDate() As String
        Get
            Return Me._SanadDate
        End Get
        Set(value As String)
            If (String.Equals(Me._SanadDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._SanadDate = value
                Me.SendPropertyChanged("SanadDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The BigInt column maps to Long. Only ordinal equality decides whether a change is raised.
    ''' </summary>
    <Column(Storage:="_SavadValue", DbType:="BigInt")>
    Public Property SavadValue() As Nullable(Of Long)
        Get
            Return Me._SavadValue
        End Get
        Set(value As Nullable(Of Long))
            If (Me._SavadValue.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._SavadValue = value
                Me.SendPropertyChanged("SavadValue")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is a plain SmallInt column with no association, so no foreign-key guard applies.
    ''' </summary>
    <Column(Storage:="_MW_MemberCourse", DbType:="SmallInt")>
    Public Property MW_MemberCourse() As Nullable(Of Short)
        Get
            Return Me._MW_MemberCourse
        End Get
        Set(value As Nullable(Of Short))
            If (Me._MW_MemberCourse.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MW_MemberCourse = value
                Me.SendPropertyChanged("MW_MemberCourse")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_MemberTask", DbType:="SmallInt")>
    Public Property MW_MemberTask() As Nullable(Of Short)
        Get
            Return Me._MW_MemberTask
        End Get
        Set(value As Nullable(Of Short))
            If (Me._MW_MemberTask.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MW_MemberTask = value
                Me.SendPropertyChanged("MW_MemberTask")
            End If
        End Set
    End Property

    <Column(Storage:="_PrintDateTime", DbType:="NVarChar(250)")>
    Public Property PrintDateTime() As String
        Get
            Return Me._PrintDateTime
        End Get
        Set(value As String)
            If (String.Equals(Me._PrintDateTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._PrintDateTime = value
                Me.SendPropertyChanged("PrintDateTime")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(5) is fixed length, so values shorter than five characters come back space-padded from
    ''' the database.
    ''' </summary>
    <Column(Storage:="_SanadTime", DbType:="NChar(5)")>
    Public Property SanadTime() As String
        Get
            Return Me._SanadTime
        End Get
        Set(value As String)
            If (String.Equals(Me._SanadTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._SanadTime = value
                Me.SendPropertyChanged("SanadTime")
            End If
        End Set
    End Property

    <Column(Storage:="_ConfirmDateAndTime", DbType:="NVarChar(250)")>
    Public Property ConfirmDateAndTime() As String
        Get
            Return Me._ConfirmDateAndTime
        End Get
        Set(value As String)
            If (String.Equals(Me._ConfirmDateAndTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._ConfirmDateAndTime = value
                Me.SendPropertyChanged("ConfirmDateAndTime")
            End If
        End Set
    End Property

    <Column(Storage:="_ConfirmUserFullName", DbType:="NVarChar(250)")>
    Public Property ConfirmUserFullName() As String
        Get
            Return Me._ConfirmUserFullName
        End Get
        Set(value As String)
            If (String.Equals(Me._ConfirmUserFullName, value) = False) Then
                Me.SendPropertyChanging()
                Me._ConfirmUserFullName = value
                Me.SendPropertyChanged("ConfirmUserFullName")
            End If
        End Set
    End Property

    <Column(Storage:="_ConfirmIP", DbType:="NVarChar(250)")>
    Public Property ConfirmIP() As String
        Get
            Return Me._ConfirmIP
        End Get
        Set(value As String)
            If (String.Equals(Me._ConfirmIP, value) = False) Then
                Me.SendPropertyChanging()
                Me._ConfirmIP = value
                Me.SendPropertyChanged("ConfirmIP")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(18,0) allows fewer digits than the Decimal(36,0) key columns, and it stores whole
    ''' numbers only.
    ''' </summary>
    <Column(Storage:="_FishNO", DbType:="Decimal(18,0)")>
    Public Property FishNO() As Nullable(Of Decimal)
        Get
            Return Me._FishNO
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._FishNO.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._FishNO = value
                Me.SendPropertyChanged("FishNO")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_Validation", DbType:="SmallInt")>
    Public Property MW_Validation() As Nullable(Of Short)
        Get
            Return Me._MW_Validation
        End Get
        Set(value As Nullable(Of Short))
            If (Me._MW_Validation.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MW_Validation = value
                Me.SendPropertyChanged("MW_Validation")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This column is stored as free text, not a date type, so any ordering or parsing depends on
    ''' the text written into it.
    ''' </summary>
    <Column(Storage:="_UnValidDateTime", DbType:="NVarChar(2500)")>
    Public Property UnValidDateTime() As String
        Get
            Return Me._UnValidDateTime
        End Get
        Set(value As String)
            If (String.Equals(Me._UnValidDateTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._UnValidDateTime = value
                Me.SendPropertyChanged("UnValidDateTime")
            End If
        End Set
    End Property

    <Column(Storage:="_UnValidComment", DbType:="NVarChar(4000)")>
    Public Property UnValidComment() As String
        Get
            Return Me._UnValidComment
        End Get
        Set(value As String)
            If (String.Equals(Me._UnValidComment, value) = False) Then
                Me.SendPropertyChanging()
                Me._UnValidComment = value
                Me.SendPropertyChanged("UnValidComment")
            End If
        End Set
    End Property

    <Column(Storage:="_ESISanadSettingSplit", DbType:="Int")>
    Public Property ESISanadSettingSplit() As Nullable(Of Integer)
        Get
            Return Me._ESISanadSettingSplit
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._ESISanadSettingSplit.Equals(value) = False) Then
                ' This is the same foreign-key guard, tied to the ESISanadSettingSplit1
                ' association.
                If Me._ESISanadSettingSplit1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._ESISanadSettingSplit = value
                Me.SendPropertyChanged("ESISanadSettingSplit")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This column has no association attribute in this class, so unlike the other Decimal(36,0)
    ''' keys it can be changed freely at any time.
    ''' </summary>
    <Column(Storage:="_MemberCoreActivityID", DbType:="Decimal(36,0)")>
    Public Property MemberCoreActivityID() As Nullable(Of Decimal)
        Get
            Return Me._MemberCoreActivityID
        End Get
        Set(value As Nullable(Of Decimal))
            If (Me._MemberCoreActivityID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MemberCoreActivityID = value
                Me.SendPropertyChanged("MemberCoreActivityID")
            End If
        End Set
    End Property

    <Column(Storage:="_BI_TariffGroupProject", DbType:="Int")>
    Public Property BI_TariffGroupProject() As Nullable(Of Integer)
        Get
            Return Me._BI_TariffGroupProject
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._BI_TariffGroupProject.Equals(value) = False) Then
                ' This is the same foreign-key guard, tied to the BI_TariffGroupProject1
                ' association.
                If Me._BI_TariffGroupProject1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._BI_TariffGroupProject = value
                Me.SendPropertyChanged("BI_TariffGroupProject")
            End If
        End Set
    End Property

    <Column(Storage:="_PayValue", DbType:="Int")>
    Public Property PayValue() As Nullable(Of Integer)
        Get
            Return Me._PayValue
        End Get
        Set(value As Nullable(Of Integer))
            If (Me._PayValue.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._PayValue = value
                Me.SendPropertyChanged("PayValue")
            End If
        End Set
    End Property

    ''' <summary>
    ''' ThisKey names this class's BI_TariffGroupProject property, which is matched to ID on the
    ''' related entity. IsForeignKey marks this side as the one holding the key.
    ''' </summary>
    <Association(Name:="BI_TariffGroupProject_OwnerSanad", Storage:="_BI_TariffGroupProject1", ThisKey:="BI_TariffGroupProject", OtherKey:="ID", IsForeignKey:=True)>
    Public Property BI_TariffGroupProject1() As BI_TariffGroupProject
        Get
            Return Me._BI_TariffGroupProject1.Entity
        End Get
        Set(value As BI_TariffGroupProject)
            ' Reading Entity can load a deferred related row, so the previous value reflects the
            ' database state and not just the in-memory field.
            Dim previousValue As BI_TariffGroupProject = Me._BI_TariffGroupProject1.Entity
            ' The setter also proceeds when the same value is given but nothing has been loaded or
            ' assigned yet. On a new object, assigning Nothing therefore still runs, marks the ref
            ' as assigned and clears the key.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._BI_TariffGroupProject1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' The old entity is detached before the new one is attached. Its Entity is cleared
                ' before Remove, so if that removal calls back into this setter with Nothing, the
                ' previous and new values are equal and the ref is assigned, and the call does
                ' nothing.
                If ((previousValue Is Nothing) = False) Then
                    Me._BI_TariffGroupProject1.Entity = Nothing
                    previousValue.OwnerSanads.Remove(Me)
                End If
                Me._BI_TariffGroupProject1.Entity = value
                If ((value Is Nothing) = False) Then
                    ' Adding Me to the new entity's collection keeps both sides of the
                    ' relationship in step without a second assignment from the caller.
                    value.OwnerSanads.Add(Me)
                    ' The key field is written directly instead of through the
                    ' BI_TariffGroupProject property. That property would throw here because the
                    ' ref now holds a value, and as a result no PropertyChanged is raised for the
                    ' key name itself.
                    Me._BI_TariffGroupProject = New Nullable(Of Integer)(value.ID)
                Else
                    ' Assigning Nothing leaves the key column empty, so the row is saved with a
                    ' NULL foreign key.
                    Me._BI_TariffGroupProject = New Nullable(Of Integer)()
                End If
                Me.SendPropertyChanged("BI_TariffGroupProject1")
            End If
        End Set
    End Property

    <Association(Name:="ESISanadSettingSplit_OwnerSanad", Storage:="_ESISanadSettingSplit1", ThisKey:="ESISanadSettingSplit", OtherKey:="ID", IsForeignKey:=True)>
    Public Property ESISanadSettingSplit1() As ESISanadSettingSplit
        Get
            Return Me._ESISanadSettingSplit1.Entity
        End Get
        Set(value As ESISanadSettingSplit)
            Dim previousValue As ESISanadSettingSplit = Me._ESISanadSettingSplit1.Entity
            ' This follows the same detach, attach and key-copy sequence as
            ' BI_TariffGroupProject1, applied to the ESISanadSettingSplit key.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._ESISanadSettingSplit1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) = False) Then
                    Me._ESISanadSettingSplit1.Entity = Nothing
                    previousValue.OwnerSanads.Remove(Me)
                End If
                Me._ESISanadSettingSplit1.Entity = value
                If ((value Is Nothing) = False) Then
                    ' The related entity's collection gains this row, and the key is copied from
                    ' its ID directly into the field, avoiding the guarded setter.
                    value.OwnerSanads.Add(Me)
                    Me._ESISanadSettingSplit = New Nullable(Of Integer)(value.ID)
                Else
                    Me._ESISanadSettingSplit = New Nullable(Of Integer)()
                End If
                Me.SendPropertyChanged("ESISanadSettingSplit1")
            End If
        End Set
    End Property

    <Association(Name:="ProjectNIDCopy_OwnerSanad", Storage:="_ProjectNIDCopy1", ThisKey:="ProjectNIDCopy", OtherKey:="ID", IsForeignKey:=True)>
    Public Property ProjectNIDCopy1() As ProjectNIDCopy
        Get
            Return Me._ProjectNIDCopy1.Entity
        End Get
        Set(value As ProjectNIDCopy)
            Dim previousValue As ProjectNIDCopy = Me._ProjectNIDCopy1.Entity
            ' This follows the same pattern, keeping ProjectNIDCopy in step with the assigned
            ' entity's ID.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._ProjectNIDCopy1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) = False) Then
                    Me._ProjectNIDCopy1.Entity = Nothing
                    previousValue.OwnerSanads.Remove(Me)
                End If
                Me._ProjectNIDCopy1.Entity = value
                If ((value Is Nothing) = False) Then
                    value.OwnerSanads.Add(Me)
                    ' The key copied from the related ID becomes what is saved on SubmitChanges,
                    ' because LINQ to SQL persists the column field and not the entity reference.
                    Me._ProjectNIDCopy = New Nullable(Of Decimal)(value.ID)
                Else
                    Me._ProjectNIDCopy = New Nullable(Of Decimal)()
                End If
                Me.SendPropertyChanged("ProjectNIDCopy1")
            End If
        End Set
    End Property

    <Association(Name:="ProjectNID_OwnerSanad", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=True)>
    Public Property ProjectNID1() As ProjectNID
        Get
            Return Me._ProjectNID1.Entity
        End Get
        Set(value As ProjectNID)
            Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
            ' This follows the same pattern, driving the ProjectNID key column.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) = False) Then
                    Me._ProjectNID1.Entity = Nothing
                    previousValue.OwnerSanads.Remove(Me)
                End If
                Me._ProjectNID1.Entity = value
                If ((value Is Nothing) = False) Then
                    value.OwnerSanads.Add(Me)
                    ' After this line, setting ProjectNID to a different value throws, because
                    ' _ProjectNID1 now holds an assigned value.
                    Me._ProjectNID = New Nullable(Of Decimal)(value.ID)
                Else
                    Me._ProjectNID = New Nullable(Of Decimal)()
                End If
                Me.SendPropertyChanged("ProjectNID1")
            End If
        End Set
    End Property

    <Association(Name:="MemberCore_OwnerSanad", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(value As MemberCore)
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            ' This follows the same pattern for the MemberCore key column and its related entity's
            ' OwnerSanads collection.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) = False) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.OwnerSanads.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If ((value Is Nothing) = False) Then
                    value.OwnerSanads.Add(Me)
                    ' The key field changes here without a MemberCore change notification. Only
                    ' "MemberCore1" is reported.
                    Me._MemberCore = New Nullable(Of Decimal)(value.ID)
                Else
                    Me._MemberCore = New Nullable(Of Decimal)()
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The DataContext subscribes to this event to snapshot an entity before its first change.
    ''' Without a subscriber, no original values are captured through it.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' PropertyChangingEvent is the hidden delegate field Visual Basic generates for the event.
    ''' Checking it skips the raise when nothing is subscribed. Overridable lets a derived class add
    ''' its own behaviour around every change.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the changing event, each call allocates new arguments carrying the property name, so
    ''' listeners can tell which property changed. The names passed are literal strings, so renaming
    ''' a property requires updating them.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class
