' Maps one row of the dbo.BI_MemberCompanyType table for LINQ to SQL, with its scalar columns, a
' collection of MemberCoreCompany child rows and a reference to one MW_MemberCoreGroupType row.
' Each column setter compares the new value, raises PropertyChanging, stores the field and then
' raises PropertyChanged with the property name, which lets a DataContext record original values
' before the first edit. The scalar key MW_MemberCoreGroupType and the object reference
' MW_MemberCoreGroupType1 describe the same link. The object setter keeps both sides and the key
' in step, while the key setter refuses to run once the reference is loaded or assigned.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.BI_MemberCompanyType")>
Public Class BI_MemberCompanyType
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared, nameless argument object serves every PropertyChanging raise, so listeners learn
    ''' that the entity is about to change but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs =
        New PropertyChangingEventArgs(String.Empty)

    Private _ID As Integer

    Private _Description As String

    Private _EntityCode As String

    Private _MW_MemberCoreGroupType As System.Nullable(Of Short)

    Private _MemberCoreCompanies As EntitySet(Of MemberCoreCompany)

    Private _MW_MemberCoreGroupType1 As EntityRef(Of MW_MemberCoreGroupType)

    Public Sub New()
        MyBase.New()
        ' The two callbacks run when a MemberCoreCompany is added to or removed from this set, and
        ' point that child's own reference at this row or clear it.
        Me._MemberCoreCompanies =
            New EntitySet(Of MemberCoreCompany)(AddressOf Me.attach_MemberCoreCompanies,
                                                AddressOf Me.detach_MemberCoreCompanies)
        Me._MW_MemberCoreGroupType1 = New EntityRef(Of MW_MemberCoreGroupType)()
    End Sub

    ''' <summary>
    ''' Storage names the field, so values loaded from the database are written to _ID directly,
    ''' skipping this setter and its events; AutoSync.OnInsert refreshes it with the identity the
    ''' database assigned on insert.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True,
            IsDbGenerated:=True)>
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Integer)
            If ((Me._ID = value) = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_Description", DbType:="NVarChar(250)")>
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals treats two Nothing values as equal, so clearing an already
            ' empty description raises no events.
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    <Column(Storage:="_EntityCode", DbType:="NVarChar(250)")>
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

    <Column(Storage:="_MW_MemberCoreGroupType", DbType:="SmallInt")>
    Public Property MW_MemberCoreGroupType() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCoreGroupType
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_MemberCoreGroupType.Equals(value) = False) Then
                ' Once the reference below has been loaded or assigned, the key may only change
                ' through MW_MemberCoreGroupType1; setting it here throws, which stops the key and
                ' the referenced object from disagreeing.
                If ((Me._MW_MemberCoreGroupType1.HasLoadedOrAssignedValue = False) = False) Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_MemberCoreGroupType = value
                Me.SendPropertyChanged("MW_MemberCoreGroupType")
            End If
        End Set
    End Property

    <Association(Name:="BI_MemberCompanyType_MemberCoreCompany", Storage:="_MemberCoreCompanies", ThisKey:="ID",
                 OtherKey:="BI_MemberCompanyType")>
    Public Property MemberCoreCompanies() As EntitySet(Of MemberCoreCompany)
        Get
            Return Me._MemberCoreCompanies
        End Get
        Set(ByVal value As EntitySet(Of MemberCoreCompany))
            ' Assign replaces the contents of the existing set with those of value rather than
            ' swapping the collection object, so the attach and detach callbacks stay wired.
            Me._MemberCoreCompanies.Assign(value)
        End Set
    End Property

    <Association(Name:="MW_MemberCoreGroupType_BI_MemberCompanyType", Storage:="_MW_MemberCoreGroupType1",
                 ThisKey:="MW_MemberCoreGroupType", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MW_MemberCoreGroupType1() As MW_MemberCoreGroupType
        Get
            Return Me._MW_MemberCoreGroupType1.Entity
        End Get
        Set(ByVal value As MW_MemberCoreGroupType)
            Dim previousValue As MW_MemberCoreGroupType = Me._MW_MemberCoreGroupType1.Entity
            ' Runs on a real change, and also on the first assignment even of Nothing, since that
            ' assignment is what marks the reference as assigned and locks the key setter above.
            If (((previousValue Is value) = False) OrElse (Me._MW_MemberCoreGroupType1.HasLoadedOrAssignedValue = False)) _
                Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) = False) Then
                    ' The reference is cleared before this row is removed from the old parent's
                    ' collection, so a call back into this setter with Nothing during Remove finds
                    ' nothing left to change.
                    Me._MW_MemberCoreGroupType1.Entity = Nothing
                    previousValue.BI_MemberCompanyTypes.Remove(Me)
                End If
                Me._MW_MemberCoreGroupType1.Entity = value
                If ((value Is Nothing) = False) Then
                    value.BI_MemberCompanyTypes.Add(Me)
                    ' The key follows the object: assigning a group whose ID is 3 stores 3 here,
                    ' and assigning Nothing stores Nothing; the field is written directly, so no
                    ' MW_MemberCoreGroupType events fire.
                    Me._MW_MemberCoreGroupType = value.ID
                Else
                    Me._MW_MemberCoreGroupType = Nothing
                End If
                Me.SendPropertyChanged("MW_MemberCoreGroupType1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden backing field of the event; while no handler is
        ' attached it is Nothing and nothing is raised.
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Sub attach_MemberCoreCompanies(ByVal entity As MemberCoreCompany)
        ' Raises PropertyChanging on this parent before the child's back-reference moves, so
        ' listeners here hear of the change to its collection.
        Me.SendPropertyChanging()
        entity.BI_MemberCompanyType1 = Me
    End Sub

    Private Sub detach_MemberCoreCompanies(ByVal entity As MemberCoreCompany)
        Me.SendPropertyChanging()
        entity.BI_MemberCompanyType1 = Nothing
    End Sub

End Class
