' Maps one row of dbo.CompanyMemberForActivity to an object that LINQ to SQL can track and save.
' Each foreign-key column has two parts: a scalar property holding the raw key value, and an
' EntityRef field exposed through a property ending in 1 or 2. The association setters keep the
' key, the reference and the related entity's child collection in step. Every setter checks for a
' real change first, then raises PropertyChanging before storing and PropertyChanged after, so a
' change tracker records only actual edits. Two separate associations lead to MemberCore, one
' through MemberCore and one through PersonelMemberCore, and each updates its own child
' collection.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Collections.Generic

Imports SelnoFenEnum
''' <summary>
''' The class implements both change-notification interfaces so that the DataContext can learn about
''' an edit before the field changes, rather than by comparing snapshots.
''' </summary>
<Table(Name:="dbo.CompanyMemberForActivity")> _
Public Class CompanyMemberForActivity
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name is reused for every PropertyChanging event,
    ''' so no allocation happens per change. A listener therefore cannot tell from this event which
    ''' property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Primary key backing field. It stays at the Decimal default of 0 until the database assigns a
    ''' value on insert.
    ''' </summary>
    Private _ID As Decimal

    ''' <summary>
    ''' The raw foreign-key values below hold NULL as Nothing. Each one whose property is guarded
    ''' has a matching EntityRef field further down.
    ''' </summary>
    Private _MemberCore As Nullable(Of Decimal)

    Private _ProjectNID As Nullable(Of Decimal)

    Private _ProjectNIDCopy As Nullable(Of Decimal)

    Private _MW_MemberCourse As Nullable(Of Short)

    Private _MW_MemberDegree As Nullable(Of Short)

    Private _MW_MemberTask As Nullable(Of Short)

    Private _Modifier As Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As Nullable(Of Integer)

    Private _CreatedDate As String

    Private _PersonelMemberCore As Nullable(Of Decimal)

    Private _MW_Validation As Nullable(Of Short)

    Private _ExitDateTime As String

    Private _ExitUserInfo As String

    Private _MW_CompanyMemberExitType As Nullable(Of Short)

    Private _CommentUser As String

    ''' <summary>
    ''' Each EntityRef holds the related entity for one association. Its HasLoadedOrAssignedValue
    ''' flag decides whether the matching key property can still be set directly.
    ''' </summary>
    Private _MW_CompanyMemberExitType1 As EntityRef(Of MW_CompanyMemberExitType)

    Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)

    Private _MW_Validation1 As EntityRef(Of MW_Validation)

    Private _MW_MemberTask1 As EntityRef(Of MW_MemberTask)

    Private _MW_MemberDegree1 As EntityRef(Of MW_MemberDegree)

    Private _ProjectNIDCopy1 As EntityRef(Of ProjectNIDCopy)

    Private _ProjectNID1 As EntityRef(Of ProjectNID)

    Private _MemberCore1 As EntityRef(Of MemberCore)

    ''' <summary>
    ''' This second MemberCore reference pairs with _PersonelMemberCore, not with _MemberCore.
    ''' </summary>
    Private _MemberCore2 As EntityRef(Of MemberCore)

    ''' <summary>
    ''' Each EntityRef is set to its default value, which holds no entity and reports
    ''' HasLoadedOrAssignedValue as False, so every key property stays directly settable until an
    ''' association is used.
    ''' </summary>
    Public Sub New()
        Me._MW_CompanyMemberExitType1 = CType(Nothing, EntityRef(Of MW_CompanyMemberExitType))
        Me._MW_MemberCourse1 = CType(Nothing, EntityRef(Of MW_MemberCourse))
        Me._MW_Validation1 = CType(Nothing, EntityRef(Of MW_Validation))
        Me._MW_MemberTask1 = CType(Nothing, EntityRef(Of MW_MemberTask))
        Me._MW_MemberDegree1 = CType(Nothing, EntityRef(Of MW_MemberDegree))
        Me._ProjectNIDCopy1 = CType(Nothing, EntityRef(Of ProjectNIDCopy))
        Me._ProjectNID1 = CType(Nothing, EntityRef(Of ProjectNID))
        Me._MemberCore1 = CType(Nothing, EntityRef(Of MemberCore))
        Me._MemberCore2 = CType(Nothing, EntityRef(Of MemberCore))

    End Sub

    ''' <summary>
    ''' The database generates the value (IsDbGenerated). AutoSync.OnInsert reads it back into _ID
    ''' after the insert, so code that reads ID before SubmitChanges gets 0.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True,
    IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' Assigning the current value raises no events, so the row is not marked as modified.
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_MemberCore", DbType:="Decimal(36,0)")> _
    Public Property MemberCore() As Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Nullable Equals treats two Nothing values as equal and compares the contents
            ' otherwise. Setting Nothing over Nothing, or 5 over 5, does nothing.
            If (Me._MemberCore.Equals(value) = False) Then
                ' Once MemberCore1 has been loaded or assigned, changing the raw key would leave
                ' the key and the reference disagreeing, so the setter throws. For example, after
                ' MemberCore1 is set to an entity with ID 5, assigning MemberCore = 6 raises
                ' ForeignKeyReferenceAlreadyHasValueException. Use MemberCore1 to change the link
                ' instead.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                ' PropertyChanging must come before the store so the tracker can capture the
                ' original value.
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    <Column(Storage:="_ProjectNID", DbType:="Decimal(36,0)")> _
    Public Property ProjectNID() As Nullable(Of Decimal)
        Get
            Return Me._ProjectNID
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Same guard as MemberCore, here tied to the ProjectNID1 reference.
            If (Me._ProjectNID.Equals(value) = False) Then
                If Me._ProjectNID1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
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
        Set(ByVal value As Nullable(Of Decimal))
            ' Guarded by the ProjectNIDCopy1 reference.
            If (Me._ProjectNIDCopy.Equals(value) = False) Then
                If Me._ProjectNIDCopy1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._ProjectNIDCopy = value
                Me.SendPropertyChanged("ProjectNIDCopy")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_MemberCourse", DbType:="SmallInt")> _
    Public Property MW_MemberCourse() As Nullable(Of Short)
        Get
            Return Me._MW_MemberCourse
        End Get
        Set(ByVal value As Nullable(Of Short))
            ' The SmallInt key guards below follow the same pattern, each tied to its own
            ' EntityRef.
            If (Me._MW_MemberCourse.Equals(value) = False) Then
                If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_MemberCourse = value
                Me.SendPropertyChanged("MW_MemberCourse")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_MemberDegree", DbType:="SmallInt")> _
    Public Property MW_MemberDegree() As Nullable(Of Short)
        Get
            Return Me._MW_MemberDegree
        End Get
        Set(ByVal value As Nullable(Of Short))
            If (Me._MW_MemberDegree.Equals(value) = False) Then
                If Me._MW_MemberDegree1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_MemberDegree = value
                Me.SendPropertyChanged("MW_MemberDegree")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_MemberTask", DbType:="SmallInt")> _
    Public Property MW_MemberTask() As Nullable(Of Short)
        Get
            Return Me._MW_MemberTask
        End Get
        Set(ByVal value As Nullable(Of Short))
            If (Me._MW_MemberTask.Equals(value) = False) Then
                If Me._MW_MemberTask1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_MemberTask = value
                Me.SendPropertyChanged("MW_MemberTask")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Modifier has no association, so it has no foreign-key guard and can always be set.
    ''' </summary>
    <Column(Storage:="_Modifier", DbType:="Int")> _
    Public Property Modifier() As Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If ((Me._Modifier.Equals(value) = False)) Then
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10) is a fixed-length column. SQL Server pads shorter text with spaces, so a value
    ''' read back may not match the string that was assigned.
    ''' </summary>
    <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side, so clearing an already
            ' empty field raises no events.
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
        Set(ByVal value As Nullable(Of Integer))
            If ((Me._Creator.Equals(value) = False)) Then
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
        Set(ByVal value As String)
            If (String.Equals(Me._CreatedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The guard checks _MemberCore2, because this column is the key of the second MemberCore
    ''' association.
    ''' </summary>
    <Column(Storage:="_PersonelMemberCore", DbType:="Decimal(36,0)")> _
    Public Property PersonelMemberCore() As Nullable(Of Decimal)
        Get
            Return Me._PersonelMemberCore
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._PersonelMemberCore.Equals(value) = False) Then
                If Me._MemberCore2.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._PersonelMemberCore = value
                Me.SendPropertyChanged("PersonelMemberCore")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_Validation", DbType:="SmallInt")> _
    Public Property MW_Validation() As Nullable(Of Short)
        Get
            Return Me._MW_Validation
        End Get
        Set(ByVal value As Nullable(Of Short))
            If (Me._MW_Validation.Equals(value) = False) Then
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
    ''' The exit time is stored as free text up to 250 characters, with no date type or format
    ''' enforced here.
    ''' </summary>
    <Column(Storage:="_ExitDateTime", DbType:="NVarChar(250)")> _
    Public Property ExitDateTime() As String
        Get
            Return Me._ExitDateTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ExitDateTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._ExitDateTime = value
                Me.SendPropertyChanged("ExitDateTime")
            End If
        End Set
    End Property

    <Column(Storage:="_ExitUserInfo", DbType:="NVarChar(250)")> _
    Public Property ExitUserInfo() As String
        Get
            Return Me._ExitUserInfo
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ExitUserInfo, value) = False) Then
                Me.SendPropertyChanging()
                Me._ExitUserInfo = value
                Me.SendPropertyChanged("ExitUserInfo")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_CompanyMemberExitType", DbType:="SmallInt")> _
    Public Property MW_CompanyMemberExitType() As Nullable(Of Short)
        Get
            Return Me._MW_CompanyMemberExitType
        End Get
        Set(ByVal value As Nullable(Of Short))
            If (Me._MW_CompanyMemberExitType.Equals(value) = False) Then
                If Me._MW_CompanyMemberExitType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_CompanyMemberExitType = value
                Me.SendPropertyChanged("MW_CompanyMemberExitType")
            End If
        End Set
    End Property

    <Column(Storage:="_CommentUser", DbType:="NVarChar(2500)")> _
    Public Property CommentUser() As String
        Get
            Return Me._CommentUser
        End Get
        Set(ByVal value As String)
            ' Comparison is ordinal and case-sensitive, so a change only in letter case still
            ' counts as a change.
            If (String.Equals(Me._CommentUser, value) = False) Then
                Me.SendPropertyChanging()
                Me._CommentUser = value
                Me.SendPropertyChanged("CommentUser")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Setting this property switches the link to another exit-type entity, and it writes the key
    ''' column itself.
    ''' </summary>
    <Association(Name:="MW_CompanyMemberExitType_CompanyMemberForActivity", Storage:="_MW_CompanyMemberExitType1",
    ThisKey:="MW_CompanyMemberExitType", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_CompanyMemberExitType1() As MW_CompanyMemberExitType
        Get
            Return Me._MW_CompanyMemberExitType1.Entity
        End Get
        Set(ByVal value As MW_CompanyMemberExitType)
            Dim previousValue As MW_CompanyMemberExitType = Me._MW_CompanyMemberExitType1.Entity
            ' The body runs when the entity differs or when the reference has never been loaded or
            ' assigned. Assigning Nothing to an untouched reference still marks it as assigned and
            ' clears the key.
            If ((Object.Equals(previousValue, value) _
                        = False) _
                        OrElse (Me._MW_CompanyMemberExitType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' The old parent's child collection is updated first, so that entity no longer
                ' lists this row.
                If ((previousValue Is Nothing) _
                            = False) Then
                    ' The reference is cleared before Remove is called, so this row no longer
                    ' points at the old parent while it is being removed from that parent's
                    ' collection.
                    Me._MW_CompanyMemberExitType1.Entity = Nothing
                    previousValue.CompanyMemberForActivities.Remove(Me)
                End If
                Me._MW_CompanyMemberExitType1.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.CompanyMemberForActivities.Add(Me)
                    ' The key field is written directly rather than through
                    ' MW_CompanyMemberExitType, whose guard would throw now that the reference is
                    ' assigned. For example, a value with ID 3 makes MW_CompanyMemberExitType
                    ' return 3.
                    Me._MW_CompanyMemberExitType = value.ID
                Else
                    ' With no entity, the key becomes Nothing and is saved as NULL.
                    Me._MW_CompanyMemberExitType = Nothing
                End If
                ' Only the association name is announced. No PropertyChanged event is raised for
                ' the key property, even though its value changed.
                Me.SendPropertyChanged("MW_CompanyMemberExitType1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same synchronisation as MW_CompanyMemberExitType1, here keeping _MW_MemberCourse in step.
    ''' </summary>
    <Association(Name:="MW_MemberCourse_CompanyMemberForActivity", Storage:="_MW_MemberCourse1",
    ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_MemberCourse1() As MW_MemberCourse
        Get
            Return Me._MW_MemberCourse1.Entity
        End Get
        Set(ByVal value As MW_MemberCourse)
            Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
            If ((Object.Equals(previousValue, value) _
                        = False) _
                        OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    Me._MW_MemberCourse1.Entity = Nothing
                    previousValue.CompanyMemberForActivities.Remove(Me)
                End If
                Me._MW_MemberCourse1.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.CompanyMemberForActivities.Add(Me)
                    Me._MW_MemberCourse = value.ID
                Else
                    Me._MW_MemberCourse = Nothing
                End If
                Me.SendPropertyChanged("MW_MemberCourse1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Keeps _MW_Validation in step with the related MW_Validation entity and its child collection.
    ''' </summary>
    <Association(Name:="MW_Validation_CompanyMemberForActivity", Storage:="_MW_Validation1", ThisKey:="MW_Validation",
                OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_Validation1() As MW_Validation
        Get
            Return Me._MW_Validation1.Entity
        End Get
        Set(ByVal value As MW_Validation)
            Dim previousValue As MW_Validation = Me._MW_Validation1.Entity
            If ((Object.Equals(previousValue, value) _
                        = False) _
                        OrElse (Me._MW_Validation1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    Me._MW_Validation1.Entity = Nothing
                    previousValue.CompanyMemberForActivities.Remove(Me)
                End If
                Me._MW_Validation1.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.CompanyMemberForActivities.Add(Me)
                    Me._MW_Validation = value.ID
                Else
                    Me._MW_Validation = Nothing
                End If
                Me.SendPropertyChanged("MW_Validation1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Keeps _MW_MemberTask in step with the related MW_MemberTask entity.
    ''' </summary>
    <Association(Name:="MW_MemberTask_CompanyMemberForActivity", Storage:="_MW_MemberTask1",
                ThisKey:="MW_MemberTask", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_MemberTask1() As MW_MemberTask
        Get
            Return Me._MW_MemberTask1.Entity
        End Get
        Set(ByVal value As MW_MemberTask)
            Dim previousValue As MW_MemberTask = Me._MW_MemberTask1.Entity
            If ((Object.Equals(previousValue, value) _
                        = False) _
                        OrElse (Me._MW_MemberTask1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    Me._MW_MemberTask1.Entity = Nothing
                    previousValue.CompanyMemberForActivities.Remove(Me)
                End If
                Me._MW_MemberTask1.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.CompanyMemberForActivities.Add(Me)
                    Me._MW_MemberTask = value.ID
                Else
                    Me._MW_MemberTask = Nothing
                End If
                Me.SendPropertyChanged("MW_MemberTask1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Keeps _MW_MemberDegree in step with the related MW_MemberDegree entity.
    ''' </summary>
    <Association(Name:="MW_MemberDegree_CompanyMemberForActivity", Storage:="_MW_MemberDegree1",
                ThisKey:="MW_MemberDegree", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_MemberDegree1() As MW_MemberDegree
        Get
            Return Me._MW_MemberDegree1.Entity
        End Get
        Set(ByVal value As MW_MemberDegree)
            Dim previousValue As MW_MemberDegree = Me._MW_MemberDegree1.Entity
            If ((Object.Equals(previousValue, value) _
                        = False) _
                        OrElse (Me._MW_MemberDegree1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    Me._MW_MemberDegree1.Entity = Nothing
                    previousValue.CompanyMemberForActivities.Remove(Me)
                End If
                Me._MW_MemberDegree1.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.CompanyMemberForActivities.Add(Me)
                    Me._MW_MemberDegree = value.ID
                Else
                    Me._MW_MemberDegree = Nothing
                End If
                Me.SendPropertyChanged("MW_MemberDegree1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Keeps _ProjectNIDCopy in step with the related ProjectNIDCopy entity.
    ''' </summary>
    <Association(Name:="ProjectNIDCopy_CompanyMemberForActivity", Storage:="_ProjectNIDCopy1",
                            ThisKey:="ProjectNIDCopy", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property ProjectNIDCopy1() As ProjectNIDCopy
        Get
            Return Me._ProjectNIDCopy1.Entity
        End Get
        Set(ByVal value As ProjectNIDCopy)
            Dim previousValue As ProjectNIDCopy = Me._ProjectNIDCopy1.Entity
            If ((Object.Equals(previousValue, value) _
                        = False) _
                        OrElse (Me._ProjectNIDCopy1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    Me._ProjectNIDCopy1.Entity = Nothing
                    previousValue.CompanyMemberForActivities.Remove(Me)
                End If
                Me._ProjectNIDCopy1.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.CompanyMemberForActivities.Add(Me)
                    Me._ProjectNIDCopy = value.ID
                Else
                    Me._ProjectNIDCopy = Nothing
                End If
                Me.SendPropertyChanged("ProjectNIDCopy1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Keeps _ProjectNID in step with the related ProjectNID entity.
    ''' </summary>
    <Association(Name:="ProjectNID_CompanyMemberForActivity", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID",
                IsForeignKey:=True)> _
    Public Property ProjectNID1() As ProjectNID
        Get
            Return Me._ProjectNID1.Entity
        End Get
        Set(ByVal value As ProjectNID)
            Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
            If ((Object.Equals(previousValue, value) _
                        = False) _
                        OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    Me._ProjectNID1.Entity = Nothing
                    previousValue.CompanyMemberForActivities.Remove(Me)
                End If
                Me._ProjectNID1.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.CompanyMemberForActivities.Add(Me)
                    Me._ProjectNID = value.ID
                Else
                    Me._ProjectNID = Nothing
                End If
                Me.SendPropertyChanged("ProjectNID1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This first MemberCore association uses the MemberCore column and the parent's
    ''' CompanyMemberForActivities collection.
    ''' </summary>
    <Association(Name:="MemberCore_CompanyMemberForActivity", Storage:="_MemberCore1", ThisKey:="MemberCore",
                OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(ByVal value As MemberCore)
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If ((Object.Equals(previousValue, value) _
                        = False) _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.CompanyMemberForActivities.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.CompanyMemberForActivities.Add(Me)
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = Nothing
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' This second MemberCore association uses the PersonelMemberCore column and the parent's
    ''' CompanyMemberForActivities1 collection. The same MemberCore can sit on both sides without
    ''' the two collections interfering.
    ''' </summary>
    <Association(Name:="MemberCore_CompanyMemberForActivity1", Storage:="_MemberCore2", ThisKey:="PersonelMemberCore",
                OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCore2() As MemberCore
        Get
            Return Me._MemberCore2.Entity
        End Get
        Set(ByVal value As MemberCore)
            Dim previousValue As MemberCore = Me._MemberCore2.Entity
            If ((Object.Equals(previousValue, value) _
                        = False) _
                        OrElse (Me._MemberCore2.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) _
                            = False) Then
                    Me._MemberCore2.Entity = Nothing
                    ' The collection here is CompanyMemberForActivities1, unlike every other
                    ' association in this class.
                    previousValue.CompanyMemberForActivities1.Remove(Me)
                End If
                Me._MemberCore2.Entity = value
                If ((value Is Nothing) _
                            = False) Then
                    value.CompanyMemberForActivities1.Add(Me)
                    ' Writes _PersonelMemberCore directly, not _MemberCore.
                    Me._PersonelMemberCore = value.ID
                Else
                    Me._PersonelMemberCore = Nothing
                End If
                Me.SendPropertyChanged("MemberCore2")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The DataContext subscribes here to learn that an entity is about to change.
    ''' </summary>
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' The event is raised only when a handler is attached. It is Overridable so a subclass can add
    ''' behaviour on every change.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent Is Nothing)) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the changing event, each call allocates new event arguments carrying the actual
    ''' property name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent Is Nothing)) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
