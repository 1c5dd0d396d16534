' Maps one row of dbo.GasModuleTypeRule for LINQ to SQL: an identity key, From/End pairs for
' module capacity, Metraj and unit, a required link to BI_GasModuleType, an optional link to
' BI_City, and audit fields held as 10-character strings. Each property setter does nothing if the
' value is unchanged. Otherwise it raises PropertyChanging before the write and PropertyChanged
' after it, which is how a DataContext tracks edits. Each foreign key exists twice, as a scalar
' column and as an EntityRef association. The association setter updates the scalar key and the
' parent's GasModuleTypeRules collection. The scalar setter refuses changes once the reference has
' been loaded or assigned.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel
<Table(Name:="dbo.GasModuleTypeRule")> _
Public Class GasModuleTypeRule
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name is reused for every PropertyChanging event,
    ''' so listeners learn that something is about to change but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Integer

    Private _BI_GasModuleType As Short

    Private _FromModuleCapacity As Double

    Private _EndModuleCapacity As Double

    Private _FromMetraj As Double

    Private _EndMetraj As Double

    Private _FromUnit As Integer

    Private _EndUnit As Integer

    Private _BI_City As Global.System.Nullable(Of Integer)

    Private _Modifier As Global.System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As Integer

    Private _CreatedDate As String

    Private _EffectiveDate As String

    Private _BI_City1 As EntityRef(Of BI_City)

    Private _BI_GasModuleType1 As EntityRef(Of BI_GasModuleType)

    Public Sub New()
        MyBase.New
        ' Nothing converted to the EntityRef structure gives its default value: no entity and
        ' HasLoadedOrAssignedValue False. The scalar key setters rely on that flag staying False
        ' until the reference is loaded or assigned.
        Me._BI_City1 = CType(Nothing,EntityRef(Of BI_City))
        Me._BI_GasModuleType1 = CType(Nothing,EntityRef(Of BI_GasModuleType))

    End Sub

    ''' <summary>
    ''' The database assigns this IDENTITY value, and AutoSync.OnInsert copies it back into _ID
    ''' after the row is inserted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)> _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Integer)
            ' Assigning the current value again raises no events, so the entity is not marked as
            ' changed. For Double properties, NaN never equals NaN, so assigning NaN always raises
            ' both events.
            If ((Me._ID = value) = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_GasModuleType", DbType:="SmallInt NOT NULL")> _
    Public Property BI_GasModuleType() As Short
        Get
            Return Me._BI_GasModuleType
        End Get
        Set(ByVal value As Short)
            If ((Me._BI_GasModuleType = value) = false) Then
                ' Once BI_GasModuleType1 has been loaded or assigned, writing a different key here
                ' throws. To change the type in that state, assign through BI_GasModuleType1,
                ' which keeps the key and the reference consistent.
                If Me._BI_GasModuleType1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._BI_GasModuleType = value
                Me.SendPropertyChanged("BI_GasModuleType")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Each From/End bound is stored on its own. Setting one bound never reads or changes its
    ''' partner.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromModuleCapacity", DbType:="Float NOT NULL")> _
    Public Property FromModuleCapacity() As Double
        Get
            Return Me._FromModuleCapacity
        End Get
        Set(ByVal value As Double)
            If ((Me._FromModuleCapacity = value) = false) Then
                Me.SendPropertyChanging
                Me._FromModuleCapacity = value
                Me.SendPropertyChanged("FromModuleCapacity")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndModuleCapacity", DbType:="Float NOT NULL")> _
    Public Property EndModuleCapacity() As Double
        Get
            Return Me._EndModuleCapacity
        End Get
        Set(ByVal value As Double)
            If ((Me._EndModuleCapacity = value) = false) Then
                Me.SendPropertyChanging
                Me._EndModuleCapacity = value
                Me.SendPropertyChanged("EndModuleCapacity")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromMetraj", DbType:="Float NOT NULL")> _
    Public Property FromMetraj() As Double
        Get
            Return Me._FromMetraj
        End Get
        Set(ByVal value As Double)
            If ((Me._FromMetraj = value) = false) Then
                Me.SendPropertyChanging
                Me._FromMetraj = value
                Me.SendPropertyChanged("FromMetraj")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndMetraj", DbType:="Float NOT NULL")> _
    Public Property EndMetraj() As Double
        Get
            Return Me._EndMetraj
        End Get
        Set(ByVal value As Double)
            If ((Me._EndMetraj = value) = false) Then
                Me.SendPropertyChanging
                Me._EndMetraj = value
                Me.SendPropertyChanged("EndMetraj")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FromUnit", DbType:="Int NOT NULL")> _
    Public Property FromUnit() As Integer
        Get
            Return Me._FromUnit
        End Get
        Set(ByVal value As Integer)
            If ((Me._FromUnit = value) = false) Then
                Me.SendPropertyChanging
                Me._FromUnit = value
                Me.SendPropertyChanged("FromUnit")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndUnit", DbType:="Int NOT NULL")> _
    Public Property EndUnit() As Integer
        Get
            Return Me._EndUnit
        End Get
        Set(ByVal value As Integer)
            If ((Me._EndUnit = value) = false) Then
                Me.SendPropertyChanging
                Me._EndUnit = value
                Me.SendPropertyChanged("EndUnit")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_City", DbType:="Int")> _
    Public Property BI_City() As Global.System.Nullable(Of Integer)
        Get
            Return Me._BI_City
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            ' Equals is used instead of =, because = on two Nullable values yields Nothing when
            ' either is null. With Equals, Nothing compared to Nothing counts as unchanged, and 5
            ' compared to Nothing counts as changed.
            If (Me._BI_City.Equals(value) = false) Then
                ' Same guard as BI_GasModuleType: after BI_City1 is loaded or assigned, the city
                ' must be changed through BI_City1.
                If Me._BI_City1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._BI_City = value
                Me.SendPropertyChanged("BI_City")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")> _
    Public Property Modifier() As Global.System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(ByVal value As Global.System.Nullable(Of Integer))
            If (Me._Modifier.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If

        End Set
    End Property

    ''' <summary>
    ''' NChar(10) is fixed-length, so SQL Server pads shorter values with trailing spaces. A value
    ''' read back can therefore differ, under String.Equals, from the one that was set.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set(ByVal value As String)
            ' String.Equals is an ordinal, case-sensitive comparison that treats Nothing and "" as
            ' different. Changing "" to Nothing therefore raises events.
            If (String.Equals(Me._ModifiedDate, value) = false) Then
                Me.SendPropertyChanging
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int NOT NULL")> _
    Public Property Creator() As Integer
        Get
            Return Me._Creator
        End Get
        Set(ByVal value As Integer)
            If ((Me._Creator = value) = false) Then
                Me.SendPropertyChanging
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If

        End Set
    End Property

    ''' <summary>
    ''' Both the column and the mapping forbid null, so the row cannot be written while this
    ''' property is still Nothing.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10) NOT NULL", CanBeNull:=false)> _
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._CreatedDate, value) = false) Then
                Me.SendPropertyChanging
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EffectiveDate", DbType:="NChar(10) NOT NULL", CanBeNull:=false)> _
    Public Property EffectiveDate() As String
        Get
            Return Me._EffectiveDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._EffectiveDate, value) = false) Then
                Me.SendPropertyChanging
                Me._EffectiveDate = value
                Me.SendPropertyChanged("EffectiveDate")
            End If

        End Set
    End Property

    ''' <summary>
    ''' ThisKey BI_City is matched against BI_City.ID. Setting this property moves the rule between
    ''' cities' GasModuleTypeRules collections and rewrites _BI_City.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_City_GasModuleTypeRule", Storage:="_BI_City1", ThisKey:="BI_City", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property BI_City1() As BI_City
        Get
            Return Me._BI_City1.Entity

        End Get
        Set(ByVal value As BI_City)
            Dim previousValue As BI_City = Me._BI_City1.Entity
            ' The setter returns early only when the same instance is already held and the
            ' reference is loaded or assigned. Assigning an instance to an unloaded reference
            ' still proceeds, which marks the reference as assigned.
            If (((previousValue Is value) _
            AndAlso Me._BI_City1.HasLoadedOrAssignedValue) = false) Then
                Me.SendPropertyChanging
                If (previousValue Is Nothing = false) Then
                    ' The reference is cleared before the rule is removed from the old city's
                    ' collection, so during that removal this rule no longer points at the old
                    ' city.
                    Me._BI_City1.Entity = Nothing
                    previousValue.GasModuleTypeRules.Remove(Me)

                End If
                Me._BI_City1.Entity = value
                If (value Is Nothing = false) Then
                    value.GasModuleTypeRules.Add(Me)
                    ' The key is written to the field directly, not through the BI_City property.
                    ' That setter would throw now that the reference is assigned, and it would
                    ' raise a separate BI_City event. For example, assigning a city whose ID is 7
                    ' leaves BI_City = 7.
                    Me._BI_City = value.ID

                Else
                    ' Assigning Nothing clears the nullable key, so BI_City becomes Nothing. This
                    ' is allowed because the column accepts null.
                    Me._BI_City = CType(Nothing, Global.System.Nullable(Of Integer))

                End If
                Me.SendPropertyChanged("BI_City1")

            End If

        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_GasModuleType_GasModuleTypeRule", Storage:="_BI_GasModuleType1", ThisKey:="BI_GasModuleType", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property BI_GasModuleType1() As BI_GasModuleType
        Get
            Return Me._BI_GasModuleType1.Entity

        End Get
        Set(ByVal value As BI_GasModuleType)
            Dim previousValue As BI_GasModuleType = Me._BI_GasModuleType1.Entity
            ' Object.Equals compares with the entity's own Equals, whereas BI_City1 uses reference
            ' identity. Either way, an unchanged and already loaded value makes the setter return
            ' early.
            If ((Object.Equals(previousValue, value) _
            AndAlso Me._BI_GasModuleType1.HasLoadedOrAssignedValue) = false) Then
                Me.SendPropertyChanging
                If (previousValue Is Nothing = false) Then
                    Me._BI_GasModuleType1.Entity = Nothing
                    previousValue.GasModuleTypeRules.Remove(Me)

                End If
                Me._BI_GasModuleType1.Entity = value
                If (value Is Nothing = false) Then
                    value.GasModuleTypeRules.Add(Me)
                    ' BI_GasModuleType.ID is copied straight into the Short key field. Like the
                    ' city case, this bypasses the guarded scalar setter.
                    Me._BI_GasModuleType = value.ID

                Else
                    ' The column is SmallInt NOT NULL, so clearing the type cannot store null.
                    ' CType(Nothing, Short) is 0, which means clearing BI_GasModuleType1 leaves
                    ' BI_GasModuleType = 0.
                    Me._BI_GasModuleType = CType(Nothing, Short)

                End If
                Me.SendPropertyChanged("BI_GasModuleType1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' The event is raised only when a handler is attached. Being Overridable, derived classes can
    ''' extend the notification.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Me.PropertyChangingEvent Is Nothing = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)

        End If

    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If (Me.PropertyChangedEvent Is Nothing = false) Then
            ' Each event gets a new args object carrying the property name. Changes made through
            ' an association report "BI_City1" or "BI_GasModuleType1" only, not the scalar key
            ' that was rewritten alongside.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))

        End If

    End Sub
End Class
