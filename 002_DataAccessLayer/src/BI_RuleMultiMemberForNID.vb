' Maps each row of the dbo.BI_RuleMultiMemberForNID table to an object for LINQ to SQL, with
' column properties, four foreign-key references and one child collection. Every setter first
' checks whether the value really changed. It then raises PropertyChanging, writes the field and
' raises PropertyChanged, so a DataContext that listens can snapshot the entity before it changes.
' Each foreign key is stored twice: as a raw key field, and as an EntityRef holding the related
' object. The reference setters keep those two in step and also keep the related object's
' collection in step. Adding or removing items in the child collection fires the attach and detach
' callbacks, which set or clear each child's reference back to this row.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

''' <summary>
''' Each ColumnAttribute's Storage names the private field that LINQ to SQL reads and writes
''' directly when it loads rows, so loading a row does not go through the setters or raise events.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.BI_RuleMultiMemberForNID")> _
Public Class BI_RuleMultiMemberForNID
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Primary key produced by the IDENTITY column; AutoSync.OnInsert reads the generated value
    ''' back into this field after an insert.
    ''' </summary>
    Private _ID As Decimal

    Private _FromMetraj As System.Nullable(Of Integer)

    Private _ToMetraj As System.Nullable(Of Integer)

    Private _CountMember As System.Nullable(Of Short)

    Private _ESICourseDate As System.Nullable(Of Integer)

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    Private _MW_Validation As System.Nullable(Of Short)

    Private _UnValidInfo As String

    Private _MW_MemberCourse As System.Nullable(Of Short)

    Private _ProjectNID As System.Nullable(Of Decimal)

    ''' <summary>
    ''' Child rows whose BI_RuleMultiMemberForNID column equals this row's ID, as declared on the
    ''' MemberCoreActivityRequests association.
    ''' </summary>
    Private _MemberCoreActivityRequests As EntitySet(Of MemberCoreActivityRequest)

    ''' <summary>
    ''' Each EntityRef here pairs with the raw key field of the same name without the trailing 1,
    ''' e.g. _ESICourseDate1 with _ESICourseDate. The reference setters below write both, so they
    ''' agree after any assignment made through those setters.
    ''' </summary>
    Private _ESICourseDate1 As EntityRef(Of ESICourseDate)

    Private _MW_MemberCourse1 As EntityRef(Of MW_MemberCourse)

    Private _MW_Validation1 As EntityRef(Of MW_Validation)

    Private _ProjectNID1 As EntityRef(Of ProjectNID)

    ''' <summary>
    ''' The collection gets attach and detach callbacks so that adding or removing a child updates
    ''' that child's reference. Each EntityRef starts empty, with HasLoadedOrAssignedValue False
    ''' until it is loaded or assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._MemberCoreActivityRequests = New EntitySet(Of MemberCoreActivityRequest)(AddressOf Me.attach_MemberCoreActivityRequests, AddressOf Me.detach_MemberCoreActivityRequests)
        Me._ESICourseDate1 = New EntityRef(Of ESICourseDate)()
        Me._MW_MemberCourse1 = New EntityRef(Of MW_MemberCourse)()
        Me._MW_Validation1 = New EntityRef(Of MW_Validation)()
        Me._ProjectNID1 = New EntityRef(Of ProjectNID)()
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            ' Setting the current value again raises no events, so the entity is not marked as
            ' changing.
            If ((Me._ID = value) _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromMetraj", DbType:="Int")> _
    Public Property FromMetraj() As System.Nullable(Of Integer)
        Get
            Return Me._FromMetraj
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal. So 5 to 5 and Nothing to Nothing
            ' do nothing, while 5 to Nothing raises both events.
            If (Me._FromMetraj.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._FromMetraj = value
                Me.SendPropertyChanged("FromMetraj")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ToMetraj", DbType:="Int")> _
    Public Property ToMetraj() As System.Nullable(Of Integer)
        Get
            Return Me._ToMetraj
        End Get
        Set
            If (Me._ToMetraj.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ToMetraj = value
                Me.SendPropertyChanged("ToMetraj")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CountMember", DbType:="SmallInt")> _
    Public Property CountMember() As System.Nullable(Of Short)
        Get
            Return Me._CountMember
        End Get
        Set
            If (Me._CountMember.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._CountMember = value
                Me.SendPropertyChanged("CountMember")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ESICourseDate", DbType:="Int")> _
    Public Property ESICourseDate() As System.Nullable(Of Integer)
        Get
            Return Me._ESICourseDate
        End Get
        Set
            ' Once the ESICourseDate1 reference is loaded or assigned, the raw key cannot be
            ' changed here, because it would disagree with the referenced object. Change
            ' ESICourseDate1 instead; its setter writes this field itself.
            If (Me._ESICourseDate.Equals(value) = false) Then
                If Me._ESICourseDate1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If

                ' Changing is raised before the write so a listening change tracker can capture
                ' the original value.
                Me.SendPropertyChanging
                Me._ESICourseDate = value
                Me.SendPropertyChanged("ESICourseDate")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")> _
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

    ''' <summary>
    ''' NChar(10) is a fixed-length column, so the database pads shorter strings with trailing
    ''' spaces, and a value read back can differ from the one written.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side and compares by ordinal,
            ' case-sensitively, so "a" to "A" counts as a change.
            If (String.Equals(Me._ModifiedDate, value) = false) Then
                Me.SendPropertyChanging
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_Validation", DbType:="SmallInt")> _
    Public Property MW_Validation() As System.Nullable(Of Short)
        Get
            Return Me._MW_Validation
        End Get
        Set
            If (Me._MW_Validation.Equals(value) = false) Then
                ' Same guard as on ESICourseDate: while MW_Validation1 is loaded or assigned, only
                ' that reference may change this key.
                If Me._MW_Validation1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If

                Me.SendPropertyChanging
                Me._MW_Validation = value
                Me.SendPropertyChanged("MW_Validation")
            End If

        End Set
    End Property

    ''' <summary>
    ''' The 500-character limit is not checked here; a longer string is only rejected by the
    ''' database when changes are submitted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UnValidInfo", DbType:="NVarChar(500)")> _
    Public Property UnValidInfo() As String
        Get
            Return Me._UnValidInfo
        End Get
        Set
            If (String.Equals(Me._UnValidInfo, value) = false) Then
                Me.SendPropertyChanging
                Me._UnValidInfo = value
                Me.SendPropertyChanged("UnValidInfo")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")> _
    Public Property MW_MemberCourse() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCourse
        End Get
        Set
            If (Me._MW_MemberCourse.Equals(value) = false) Then
                ' Same guard again, tied to the MW_MemberCourse1 reference.
                If Me._MW_MemberCourse1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If

                Me.SendPropertyChanging
                Me._MW_MemberCourse = value
                Me.SendPropertyChanged("MW_MemberCourse")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ProjectNID", DbType:="Decimal(36,0)")> _
    Public Property ProjectNID() As System.Nullable(Of Decimal)
        Get
            Return Me._ProjectNID
        End Get
        Set
            If (Me._ProjectNID.Equals(value) = false) Then
                ' Same guard for ProjectNID, tied to the ProjectNID1 reference.
                If Me._ProjectNID1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException
                End If

                Me.SendPropertyChanging
                Me._ProjectNID = value
                Me.SendPropertyChanged("ProjectNID")
            End If

        End Set
    End Property

    ''' <summary>
    ''' ThisKey ID is matched against the child's BI_RuleMultiMemberForNID column to load this set.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_RuleMultiMemberForNID_MemberCoreActivityRequest", Storage:="_MemberCoreActivityRequests", ThisKey:="ID", OtherKey:="BI_RuleMultiMemberForNID")> _
    Public Property MemberCoreActivityRequests() As EntitySet(Of MemberCoreActivityRequest)
        Get
            Return Me._MemberCoreActivityRequests
        End Get
        Set
            ' Assign replaces the set's contents in place rather than swapping in another
            ' instance, so the callbacks wired in the constructor stay attached.
            Me._MemberCoreActivityRequests.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ESICourseDate_BI_RuleMultiMemberForNID", Storage:="_ESICourseDate1", ThisKey:="ESICourseDate", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property ESICourseDate1() As ESICourseDate
        Get
            Return Me._ESICourseDate1.Entity
        End Get
        Set
            ' Reading Entity on an entity attached to a context can trigger a deferred load, so
            ' previousValue is the actual current parent even if it was never read before.
            Dim previousValue As ESICourseDate = Me._ESICourseDate1.Entity
            ' The second condition lets the body run even when the new value equals the old one,
            ' as long as nothing has been loaded or assigned yet. On a new row, assigning Nothing
            ' still marks the reference as assigned and sets the key to Nothing.
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._ESICourseDate1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing) _
                            = false) Then
                    ' The reference is cleared before Remove. If removal calls back into this
                    ' setter with Nothing, the equality check then returns at once instead of
                    ' recursing.
                    Me._ESICourseDate1.Entity = Nothing
                    previousValue.BI_RuleMultiMemberForNIDs.Remove(Me)
                End If

                ' The new object is stored before Add for the same reason: a callback that assigns
                ' Me back here finds an equal value. The key is then copied straight into the
                ' field, which skips the guard in ESICourseDate that would now throw. Example:
                ' assigning an object whose ID is 12 sets _ESICourseDate to 12.
                Me._ESICourseDate1.Entity = value
                If ((value Is Nothing) _
                            = false) Then
                    value.BI_RuleMultiMemberForNIDs.Add(Me)
                    Me._ESICourseDate = value.ID
                Else
                    ' With no parent, the key becomes Nothing and the column is written as NULL.
                    Me._ESICourseDate = Nothing
                End If

                ' Only the reference's name is reported, even though the key field ESICourseDate
                ' changed as well.
                Me.SendPropertyChanged("ESICourseDate1")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCourse_BI_RuleMultiMemberForNID", Storage:="_MW_MemberCourse1", ThisKey:="MW_MemberCourse", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property MW_MemberCourse1() As MW_MemberCourse
        Get
            Return Me._MW_MemberCourse1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberCourse = Me._MW_MemberCourse1.Entity
            ' Same unlink, relink and copy-key sequence as ESICourseDate1, applied to the
            ' MW_MemberCourse key.
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._MW_MemberCourse1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing) _
                            = false) Then
                    Me._MW_MemberCourse1.Entity = Nothing
                    previousValue.BI_RuleMultiMemberForNIDs.Remove(Me)
                End If

                Me._MW_MemberCourse1.Entity = value
                If ((value Is Nothing) _
                            = false) Then
                    value.BI_RuleMultiMemberForNIDs.Add(Me)
                    Me._MW_MemberCourse = value.ID
                Else
                    Me._MW_MemberCourse = Nothing
                End If

                Me.SendPropertyChanged("MW_MemberCourse1")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_Validation_BI_RuleMultiMemberForNID", Storage:="_MW_Validation1", ThisKey:="MW_Validation", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property MW_Validation1() As MW_Validation
        Get
            Return Me._MW_Validation1.Entity
        End Get
        Set
            Dim previousValue As MW_Validation = Me._MW_Validation1.Entity
            ' Same sequence, keeping _MW_Validation equal to the ID of the assigned object, or
            ' Nothing.
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._MW_Validation1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing) _
                            = false) Then
                    Me._MW_Validation1.Entity = Nothing
                    previousValue.BI_RuleMultiMemberForNIDs.Remove(Me)
                End If

                Me._MW_Validation1.Entity = value
                If ((value Is Nothing) _
                            = false) Then
                    value.BI_RuleMultiMemberForNIDs.Add(Me)
                    Me._MW_Validation = value.ID
                Else
                    Me._MW_Validation = Nothing
                End If

                Me.SendPropertyChanged("MW_Validation1")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="ProjectNID_BI_RuleMultiMemberForNID", Storage:="_ProjectNID1", ThisKey:="ProjectNID", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property ProjectNID1() As ProjectNID
        Get
            Return Me._ProjectNID1.Entity
        End Get
        Set
            Dim previousValue As ProjectNID = Me._ProjectNID1.Entity
            ' Same sequence for ProjectNID. The key copied from value.ID is kept in a
            ' Decimal(36,0) column, so it is a whole number.
            If ((Object.Equals(previousValue, value) = false) _
                        OrElse (Me._ProjectNID1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing) _
                            = false) Then
                    Me._ProjectNID1.Entity = Nothing
                    previousValue.BI_RuleMultiMemberForNIDs.Remove(Me)
                End If

                Me._ProjectNID1.Entity = value
                If ((value Is Nothing) _
                            = false) Then
                    value.BI_RuleMultiMemberForNIDs.Add(Me)
                    Me._ProjectNID = value.ID
                Else
                    Me._ProjectNID = Nothing
                End If

                Me.SendPropertyChanged("ProjectNID1")
            End If

        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' One shared instance with an empty name is reused for every Changing event, so these events
    ''' never say which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' Overridable, so a derived class can run its own logic before each change.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub

    ''' <summary>
    ''' A new args object is created per call so that each PropertyChanged event carries the
    ''' affected property's name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

    ''' <summary>
    ''' Runs when a child is added to MemberCoreActivityRequests. It points the child's reference at
    ''' this row so the collection and the child agree. This row raises Changing first, even though
    ''' none of its own columns changes.
    ''' </summary>
    Private Sub attach_MemberCoreActivityRequests(ByVal entity As MemberCoreActivityRequest)
        Me.SendPropertyChanging
        entity.BI_RuleMultiMemberForNID1 = Me
    End Sub

    ''' <summary>
    ''' Runs when a child is removed from the collection, and clears that child's reference to this
    ''' row.
    ''' </summary>
    Private Sub detach_MemberCoreActivityRequests(ByVal entity As MemberCoreActivityRequest)
        Me.SendPropertyChanging
        entity.BI_RuleMultiMemberForNID1 = Nothing
    End Sub
End Class
