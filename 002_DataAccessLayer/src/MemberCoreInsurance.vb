' Maps one row of the dbo.MemberCoreInsurance table to an object for LINQ to SQL, with one
' property per column and reference properties to a parent MemberCore, MemberCoreSpecialization
' and MW_Validation. Column setters raise PropertyChanging and PropertyChanged only when the value
' really changes, which lets a DataContext track edits. Each of the three foreign-key columns is
' kept consistent with its reference property: assigning an object writes its ID into the key, and
' a key cannot be set directly once its reference holds a value. The constructor creates the three
' EntityRef holders that the reference properties rely on.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.MemberCoreInsurance")> _
Public Class MemberCoreInsurance
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared args object with an empty property name serves every PropertyChanging event, so
    ''' listeners learn that something is changing but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _MemberCore As System.Nullable(Of Decimal)

    Private _MemberCoreSpecialization As System.Nullable(Of Decimal)

    Private _MW_MemberCourse As System.Nullable(Of Short)

    Private _MW_MemberTask As System.Nullable(Of Short)

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _CreatedDate As String

    ''' <summary>
    ''' Non-nullable key, unlike the other two foreign keys, so it defaults to 0 on a new object and
    ''' the column rejects NULL.
    ''' </summary>
    Private _MW_Validation As Short

    Private _MW_Validation1 As EntityRef(Of MW_Validation)

    Private _MemberCoreSpecialization1 As EntityRef(Of MemberCoreSpecialization)

    Private _MemberCore1 As EntityRef(Of MemberCore)

    ''' <summary>
    ''' Identity key filled by the database; AutoSync.OnInsert copies the generated value back after
    ''' insert, so it reads 0 before the row is submitted.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Column(Storage:="_MemberCore", DbType:="Decimal(36,0)")> _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            ' Nullable Equals counts Nothing against Nothing as equal, so repeating the current
            ' value raises no events.
            If (Me._MemberCore.Equals(value) = False) Then
                ' Refused while MemberCore1 is loaded or assigned, since the key would then
                ' disagree with the referenced object; change the parent through MemberCore1.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    <Column(Storage:="_MemberCoreSpecialization", DbType:="Decimal(36,0)")> _
    Public Property MemberCoreSpecialization() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreSpecialization
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._MemberCoreSpecialization.Equals(value) = False) Then
                ' Same rule as MemberCore: with MemberCoreSpecialization1 holding an object, the
                ' key follows that object only.
                If Me._MemberCoreSpecialization1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MemberCoreSpecialization = value
                Me.SendPropertyChanged("MemberCoreSpecialization")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_MemberCourse", DbType:="SmallInt")> _
    Public Property MW_MemberCourse() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCourse
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            ' Plain nullable SmallInt column with no association, so unlike the key columns it can
            ' be set at any time.
            If (Me._MW_MemberCourse.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MW_MemberCourse = value
                Me.SendPropertyChanged("MW_MemberCourse")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_MemberTask", DbType:="SmallInt")> _
    Public Property MW_MemberTask() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberTask
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._MW_MemberTask.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MW_MemberTask = value
                Me.SendPropertyChanged("MW_MemberTask")
            End If
        End Set
    End Property

    <Column(Storage:="_Modifier", DbType:="Int")> _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Modifier.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10) is fixed-width and the database pads short values with trailing spaces, so a value
    ''' read back may differ from the one written when compared with String.Equals.
    ''' </summary>
    <Column(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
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

    <Column(Storage:="_Creator", DbType:="Int")> _
    Public Property Creator() As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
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
        Set(ByVal value As String)
            If (String.Equals(Me._CreatedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property

    <Column(Storage:="_MW_Validation", DbType:="SmallInt NOT NULL")> _
    Public Property MW_Validation() As Short
        Get
            Return Me._MW_Validation
        End Get
        Set(ByVal value As Short)
            ' Plain Short comparison; 0 is an ordinary value here, so setting 0 on a new object
            ' raises no events.
            If ((Me._MW_Validation = value) _
                        = False) Then
                ' Blocked once MW_Validation1 is loaded or assigned; set the validation through
                ' MW_Validation1 so key and object stay aligned.
                If Me._MW_Validation1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MW_Validation = value
                Me.SendPropertyChanged("MW_Validation")
            End If
        End Set
    End Property

    <Association(Name:="MW_Validation_MemberCoreInsurance", Storage:="_MW_Validation1", ThisKey:="MW_Validation", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_Validation1() As MW_Validation
        Get
            Return Me._MW_Validation1.Entity
        End Get
        Set(ByVal value As MW_Validation)
            Dim previousValue As MW_Validation = Me._MW_Validation1.Entity
            ' Proceeds when the object differs, or when the reference has never been loaded or
            ' assigned, so the first assignment of Nothing still goes through and marks it
            ' assigned.
            If (Object.Equals(previousValue, value) = False _
                        OrElse (Me._MW_Validation1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' The reference is cleared before this row is removed from the old validation's
                ' collection, so any callback that sets this property to Nothing during removal
                ' finds nothing left to change and stops.
                If (Not (previousValue) Is Nothing) Then
                    Me._MW_Validation1.Entity = Nothing
                    previousValue.MemberCoreInsurances.Remove(Me)
                End If
                ' The new object is stored before this row is added to its collection, so a
                ' callback that assigns this reference back sees the same object and returns.
                Me._MW_Validation1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreInsurances.Add(Me)
                    ' The key field is set directly to avoid the guard in MW_Validation, which
                    ' would throw now that the reference has a value.
                    Me._MW_Validation = value.ID
                Else
                    ' The key cannot hold Nothing, so clearing the reference writes 0 instead;
                    ' e.g. assigning a validation with ID 3 gives MW_Validation = 3, and assigning
                    ' Nothing afterwards gives 0.
                    Me._MW_Validation = 0
                End If
                Me.SendPropertyChanged("MW_Validation1")
            End If
        End Set
    End Property

    <Association(Name:="MemberCoreSpecialization_MemberCoreInsurance", Storage:="_MemberCoreSpecialization1", ThisKey:="MemberCoreSpecialization", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCoreSpecialization1() As MemberCoreSpecialization
        Get
            Return Me._MemberCoreSpecialization1.Entity
        End Get
        Set(ByVal value As MemberCoreSpecialization)
            Dim previousValue As MemberCoreSpecialization = Me._MemberCoreSpecialization1.Entity
            If (Object.Equals(previousValue, value) = False _
                        OrElse (Me._MemberCoreSpecialization1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' Same order as MW_Validation1, but the nullable key is reset to Nothing rather
                ' than 0 when the reference is cleared.
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCoreSpecialization1.Entity = Nothing
                    previousValue.MemberCoreInsurances.Remove(Me)
                End If
                Me._MemberCoreSpecialization1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreInsurances.Add(Me)
                    Me._MemberCoreSpecialization = value.ID
                Else
                    Me._MemberCoreSpecialization = Nothing
                End If
                Me.SendPropertyChanged("MemberCoreSpecialization1")
            End If
        End Set
    End Property

    <Association(Name:="MemberCore_MemberCoreInsurance", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(ByVal value As MemberCore)
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If (Object.Equals(previousValue, value) = False _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' Detach from the old MemberCore first, then attach to the new one and copy its ID
                ' into _MemberCore; the key becomes Nothing when the reference is cleared.
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.MemberCoreInsurances.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreInsurances.Add(Me)
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = Nothing
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' No child collections here, so only the three reference holders are created, each starting
    ''' empty and unassigned.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._MW_Validation1 = New EntityRef(Of MW_Validation)
        Me._MemberCoreSpecialization1 = New EntityRef(Of MemberCoreSpecialization)
        Me._MemberCore1 = New EntityRef(Of MemberCore)
    End Sub

    ''' <summary>
    ''' Raises the event only if a handler is attached; PropertyChangingEvent is the hidden backing
    ''' field Visual Basic generates for the event.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' A new args object carries the property name, unlike PropertyChanging, so listeners can tell
    ''' which property changed.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub
End Class
