' Maps one row of the dbo.ElectricRequestBuilding table for LINQ to SQL: an identity key, two
' nullable foreign-key columns, a unit count, a Metraj value and a comment. Each column setter
' compares the old and new values and acts only on a real change, raising PropertyChanging before
' the write and PropertyChanged after it, which a DataContext uses for change tracking. The two
' foreign keys are paired with EntityRef-backed association properties. Assigning an entity
' through one of those updates both the raw key field and the parent's ElectricRequestBuildings
' collection. Setting a raw key directly is refused once its matching reference is loaded or
' assigned.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel
<Table(Name:="dbo.ElectricRequestBuilding")> _
Public Class ElectricRequestBuilding
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' A single shared argument object with an empty property name is reused for every
    ''' PropertyChanging notification, so listeners learn only that something is about to change,
    ''' not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _ElectricRequest As Decimal?

    Private _BI_RequestUsage As Integer?

    Private _UnitCount As Short?

    Private _Metraj As Double?

    Private _BuildingComment As String

    Private _BI_RequestUsage1 As EntityRef(Of BI_RequestUsage)

    Private _ElectricRequest1 As EntityRef(Of ElectricRequest)

    ''' <summary>
    ''' Both EntityRef fields start empty, so HasLoadedOrAssignedValue is False and the raw key
    ''' setters are allowed until an entity is loaded or assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        Me._BI_RequestUsage1 = New EntityRef(Of BI_RequestUsage)()

        Me._ElectricRequest1 = New EntityRef(Of ElectricRequest)()

    End Sub

    ''' <summary>
    ''' The database generates this key, and AutoSync.OnInsert copies the generated value back into
    ''' _ID after the insert, so a new object keeps the default 0 until its changes are submitted.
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
                ' A loaded or assigned ElectricRequest1 would disagree with a changed raw key, so
                ' the setter throws, and the parent must be changed through ElectricRequest1. The
                ' check sits inside the inequality test, so writing the same value again does
                ' nothing and does not throw.
                If Me._ElectricRequest1.HasLoadedOrAssignedValue = True Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If

                SendPropertyChanging()

                Me._ElectricRequest = value

                SendPropertyChanged("ElectricRequest")

            End If

        End Set

    End Property

    <Column(Storage:="_BI_RequestUsage", DbType:="Int")> _
    Public Property BI_RequestUsage() As Integer?
        Get
            Return Me._BI_RequestUsage

        End Get

        Set(ByVal value As Integer?)
            If Nullable.Equals(Me._BI_RequestUsage, value) = False Then
                ' The same rule applies as for ElectricRequest: after BI_RequestUsage1 is loaded
                ' or assigned, only a write of the current value is accepted.
                If Me._BI_RequestUsage1.HasLoadedOrAssignedValue = True Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If

                SendPropertyChanging()

                Me._BI_RequestUsage = value

                SendPropertyChanged("BI_RequestUsage")

            End If

        End Set

    End Property

    <Column(Storage:="_UnitCount", DbType:="SmallInt")> _
    Public Property UnitCount() As Short?
        Get
            Return Me._UnitCount

        End Get

        Set(ByVal value As Short?)
            If Nullable.Equals(Me._UnitCount, value) = False Then
                SendPropertyChanging()

                Me._UnitCount = value

                SendPropertyChanged("UnitCount")

            End If

        End Set

    End Property

    <Column(Storage:="_Metraj", DbType:="Float")> _
    Public Property Metraj() As Double?
        Get
            Return Me._Metraj

        End Get

        Set(ByVal value As Double?)
            If Nullable.Equals(Me._Metraj, value) = False Then
                SendPropertyChanging()

                Me._Metraj = value

                SendPropertyChanged("Metraj")

            End If

        End Set

    End Property

    <Column(Storage:="_BuildingComment", DbType:="NVarChar(2500)")> _
    Public Property BuildingComment() As String
        Get
            Return Me._BuildingComment

        End Get

        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side, but Nothing and an empty
            ' string count as different and raise both events.
            If String.Equals(Me._BuildingComment, value) = False Then
                SendPropertyChanging()

                Me._BuildingComment = value

                SendPropertyChanged("BuildingComment")

            End If

        End Set

    End Property

    <Association(Name:="BI_RequestUsage_ElectricRequestBuilding", Storage:="_BI_RequestUsage1", ThisKey:="BI_RequestUsage", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_RequestUsage1() As BI_RequestUsage
        Get
            Return Me._BI_RequestUsage1.Entity

        End Get

        Set(ByVal value As BI_RequestUsage)
            Dim previousValue As BI_RequestUsage = Me._BI_RequestUsage1.Entity

            ' The block runs when the entity differs, or when the reference has never been loaded
            ' or assigned. So a first assignment of Nothing still marks the reference as assigned
            ' and clears the key.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_RequestUsage1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()

                If (Not (previousValue) Is Nothing) Then
                    ' The reference is emptied before Remove is called on the old parent's
                    ' collection, so during that call this row no longer points at the old parent.
                    Me._BI_RequestUsage1.Entity = Nothing

                    previousValue.ElectricRequestBuildings.Remove(Me)

                End If

                Me._BI_RequestUsage1.Entity = value

                If (Not (value) Is Nothing) Then
                    value.ElectricRequestBuildings.Add(Me)

                    ' The key field is written directly, not through the BI_RequestUsage property,
                    ' which would throw now that the reference holds a value; no separate change
                    ' event is raised for the key column. For example, a parent with ID 7 leaves
                    ' _BI_RequestUsage = 7.
                    Me._BI_RequestUsage = value.ID

                Else
                    Me._BI_RequestUsage = Nothing

                End If

                Me.SendPropertyChanged("BI_RequestUsage1")

            End If

        End Set

    End Property

    ''' <summary>
    ''' This follows the same sequence as BI_RequestUsage1. Assigning a request whose ID is 42
    ''' removes this row from the old request's ElectricRequestBuildings, adds it to the new one's,
    ''' and sets _ElectricRequest to 42. Assigning Nothing sets the key to Nothing.
    ''' </summary>
    <Association(Name:="ElectricRequest_ElectricRequestBuilding", Storage:="_ElectricRequest1", ThisKey:="ElectricRequest", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property ElectricRequest1() As ElectricRequest
        Get
            Return Me._ElectricRequest1.Entity

        End Get

        Set(ByVal value As ElectricRequest)
            Dim previousValue As ElectricRequest = Me._ElectricRequest1.Entity

            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._ElectricRequest1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()

                If (Not (previousValue) Is Nothing) Then
                    Me._ElectricRequest1.Entity = Nothing

                    previousValue.ElectricRequestBuildings.Remove(Me)

                End If

                Me._ElectricRequest1.Entity = value

                If (Not (value) Is Nothing) Then
                    value.ElectricRequestBuildings.Add(Me)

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

    ''' <summary>
    ''' Every setter calls this just before writing its backing field. It is overridable, so a
    ''' derived class can change how changes are announced.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)

    End Sub

    ''' <summary>
    ''' This is called after the field is written. Association setters pass the association property
    ''' name, such as "ElectricRequest1", not the key column name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))

    End Sub

End Class
