' Maps one row of the dbo.ElectricRequestHeating table for LINQ to SQL: an identity key, a comment
' and three nullable foreign-key columns (ElectricRequest, BI_RequestHeatingType,
' MW_RequestHeating). Each setter acts only when the value actually changes, raising
' PropertyChanging before the write and PropertyChanged after it so a DataContext can track edits.
' Each foreign key has a matching EntityRef association property. Assigning an entity there
' rewrites the key field and moves this row between the old and new parents'
' ElectricRequestHeatings collections. Once a reference is loaded or assigned, its raw key can no
' longer be changed directly.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
<Table(Name:="dbo.ElectricRequestHeating")> _
Public Class ElectricRequestHeating
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' The same empty-named argument instance is reused for every PropertyChanging event, so
    ''' handlers cannot tell which property is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _ElectricRequest As Decimal?

    Private _BI_RequestHeatingType As Integer?

    Private _HeatingComment As String

    Private _MW_RequestHeating As Short?

    Private _BI_RequestHeatingType1 As EntityRef(Of BI_RequestHeatingType)

    Private _MW_RequestHeating1 As EntityRef(Of MW_RequestHeating)

    Private _ElectricRequest1 As EntityRef(Of ElectricRequest)

    ''' <summary>
    ''' The three references are created empty, leaving HasLoadedOrAssignedValue False, so the raw
    ''' key setters work until an entity is loaded or assigned through its association.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        Me._BI_RequestHeatingType1 = New EntityRef(Of BI_RequestHeatingType)()

        Me._MW_RequestHeating1 = New EntityRef(Of MW_RequestHeating)()

        Me._ElectricRequest1 = New EntityRef(Of ElectricRequest)()

    End Sub

    ''' <summary>
    ''' The database assigns this identity value. AutoSync.OnInsert copies it back into _ID after
    ''' the insert, so before that a new object carries the default 0.
    ''' </summary>
    <Column(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID

        End Get

        Set(ByVal value As Decimal)
            If (Me._ID <> value) Then
                SendPropertyChanging()

                Me._ID = value

                SendPropertyChanged("ID")

            End If

        End Set

    End Property

    <Column(Storage:="_ElectricRequest", DbType:="Decimal(36,0)")> _
    Public Property ElectricRequest() As Decimal?
        Get
            Return Me._ElectricRequest

        End Get

        Set(ByVal value As Decimal?)
            If Nullable.Equals(Me._ElectricRequest, value) = False Then
                ' Changing the raw key while ElectricRequest1 holds a loaded or assigned entity
                ' would leave the two out of step, so an exception is thrown. Rewriting the
                ' current value skips this check because it fails the inequality test first.
                If Me._ElectricRequest1.HasLoadedOrAssignedValue = True Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If

                SendPropertyChanging()

                Me._ElectricRequest = value

                SendPropertyChanged("ElectricRequest")

            End If

        End Set

    End Property

    <Column(Storage:="_BI_RequestHeatingType", DbType:="Int")> _
    Public Property BI_RequestHeatingType() As Integer?
        Get
            Return Me._BI_RequestHeatingType

        End Get

        Set(ByVal value As Integer?)
            If Nullable.Equals(Me._BI_RequestHeatingType, value) = False Then
                ' BI_RequestHeatingType1 guards this key the same way: once that reference is
                ' loaded or assigned, only the current value may be written.
                If Me._BI_RequestHeatingType1.HasLoadedOrAssignedValue = True Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If

                SendPropertyChanging()

                Me._BI_RequestHeatingType = value

                SendPropertyChanged("BI_RequestHeatingType")

            End If

        End Set

    End Property

    <Column(Storage:="_HeatingComment", DbType:="NVarChar(2500)")> _
    Public Property HeatingComment() As String
        Get
            Return Me._HeatingComment

        End Get

        Set(ByVal value As String)
            ' Nothing and an empty string are unequal here, so switching between them raises both
            ' events and marks the row changed.
            If String.Equals(Me._HeatingComment, value) = False Then
                SendPropertyChanging()

                Me._HeatingComment = value

                SendPropertyChanged("HeatingComment")

            End If

        End Set

    End Property

    <Column(Storage:="_MW_RequestHeating", DbType:="SmallInt")> _
    Public Property MW_RequestHeating() As Short?
        Get
            Return Me._MW_RequestHeating

        End Get

        Set(ByVal value As Short?)
            If Nullable.Equals(Me._MW_RequestHeating, value) = False Then
                ' The MW_RequestHeating1 reference guards this Short? key the same way, so it
                ' cannot be edited directly once that reference is loaded or assigned.
                If Me._MW_RequestHeating1.HasLoadedOrAssignedValue = True Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If

                SendPropertyChanging()

                Me._MW_RequestHeating = value

                SendPropertyChanged("MW_RequestHeating")

            End If

        End Set

    End Property

    <Association(Name:="BI_RequestHeatingType_ElectricRequestHeating", Storage:="_BI_RequestHeatingType1", ThisKey:="BI_RequestHeatingType", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_RequestHeatingType1() As BI_RequestHeatingType
        Get
            Return Me._BI_RequestHeatingType1.Entity

        End Get

        Set(ByVal value As BI_RequestHeatingType)
            Dim previousValue As BI_RequestHeatingType = Me._BI_RequestHeatingType1.Entity

            ' Entry requires either a different entity or a reference not yet loaded or assigned.
            ' For example, assigning Nothing to a fresh object still runs the body, marks the
            ' reference as assigned and leaves the key Nothing.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_RequestHeatingType1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()

                If (Not (previousValue) Is Nothing) Then
                    ' The old link is cleared before removal from the previous parent's
                    ' ElectricRequestHeatings, so during that call this row no longer points at
                    ' that parent.
                    Me._BI_RequestHeatingType1.Entity = Nothing

                    previousValue.ElectricRequestHeatings.Remove(Me)

                End If

                Me._BI_RequestHeatingType1.Entity = value

                If (Not (value) Is Nothing) Then
                    value.ElectricRequestHeatings.Add(Me)

                    ' The key is written to the backing field rather than the
                    ' BI_RequestHeatingType property, whose guard would throw now that the
                    ' reference is set. For example, a type with ID 3 makes _BI_RequestHeatingType
                    ' = 3.
                    Me._BI_RequestHeatingType = value.ID

                Else
                    Me._BI_RequestHeatingType = Nothing

                End If

                Me.SendPropertyChanged("BI_RequestHeatingType1")

            End If

        End Set

    End Property

    <Association(Name:="MW_RequestHeating_ElectricRequestHeating", Storage:="_MW_RequestHeating1", ThisKey:="MW_RequestHeating", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MW_RequestHeating1() As MW_RequestHeating
        Get
            Return Me._MW_RequestHeating1.Entity

        End Get

        Set(ByVal value As MW_RequestHeating)
            Dim previousValue As MW_RequestHeating = Me._MW_RequestHeating1.Entity

            ' This uses the same detach-then-attach sequence as BI_RequestHeatingType1, applied to
            ' the MW_RequestHeating key field.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MW_RequestHeating1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()

                If (Not (previousValue) Is Nothing) Then
                    Me._MW_RequestHeating1.Entity = Nothing

                    previousValue.ElectricRequestHeatings.Remove(Me)

                End If

                Me._MW_RequestHeating1.Entity = value

                If (Not (value) Is Nothing) Then
                    value.ElectricRequestHeatings.Add(Me)

                    ' The key copied into the Short? field is the parent's ID. Assigning Nothing
                    ' clears it, so the key column and the reference always change together.
                    Me._MW_RequestHeating = value.ID

                Else
                    Me._MW_RequestHeating = Nothing

                End If

                Me.SendPropertyChanged("MW_RequestHeating1")

            End If

        End Set

    End Property

    <Association(Name:="ElectricRequest_ElectricRequestHeating", Storage:="_ElectricRequest1", ThisKey:="ElectricRequest", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property ElectricRequest1() As ElectricRequest
        Get
            Return Me._ElectricRequest1.Entity

        End Get

        Set(ByVal value As ElectricRequest)
            Dim previousValue As ElectricRequest = Me._ElectricRequest1.Entity

            ' Assigning a request with ID 42 removes this row from the previous request's
            ' ElectricRequestHeatings, adds it to the new request's collection and sets
            ' _ElectricRequest to 42. Assigning the same already-assigned request does nothing.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._ElectricRequest1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()

                If (Not (previousValue) Is Nothing) Then
                    Me._ElectricRequest1.Entity = Nothing

                    previousValue.ElectricRequestHeatings.Remove(Me)

                End If

                Me._ElectricRequest1.Entity = value

                If (Not (value) Is Nothing) Then
                    value.ElectricRequestHeatings.Add(Me)

                    Me._ElectricRequest = value.ID

                Else
                    Me._ElectricRequest = Nothing

                End If

                Me.SendPropertyChanged("ElectricRequest1")

            End If

        End Set

    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' All setters fire this before touching their backing field. It is overridable, so a
        ' subclass can change or suppress the notification.
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)

    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        ' A fresh argument carries the changed property's name. Association setters report their
        ' own name, such as "MW_RequestHeating1", and raise no separate event for the key column
        ' they rewrite.
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))

    End Sub

End Class
