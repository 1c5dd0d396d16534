' Maps one row of dbo.GasUnit as a LINQ to SQL entity that raises PropertyChanging before and
' PropertyChanged after every real change, so a DataContext can track edits. A row is identified
' by the pair of its GasModule key and its UnitNo. It also points at a GasRequestCore row and,
' optionally, at an MW_GasUnitModuleRequestType row. Each of these three foreign keys exists
' twice, as a scalar field and as an EntityRef-backed association property. The association
' setters move the row between the parents' GasUnits collections and rewrite the scalar, while the
' scalar setters refuse changes once their association holds an entity.
Imports SelnoFenEnum


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.GasUnit")>  _
Public Class GasUnit
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Every PropertyChanging raised by any GasUnit reuses this object, so handlers receive an
    ''' empty PropertyName and cannot use it to tell which column is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _GasRequestCore As Decimal
    
    Private _GasModule As Decimal
    
    Private _UnitNo As Integer
    
    Private _Description As String
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As Integer
    
    Private _CreatedDate As String
    
    ''' <summary>
    ''' This is nullable because the request-type column allows NULL. HasValue False means no
    ''' request type, which is distinct from a request type ID of 0.
    ''' </summary>
    Private _MW_GasUnitModuleRequestType As System.Nullable(Of Short)
    
    Private _MW_GasUnitModuleRequestType1 As Global.System.Data.Linq.EntityRef(Of MW_GasUnitModuleRequestType)
    
    Private _GasRequestCore1 As Global.System.Data.Linq.EntityRef(Of GasRequestCore)
    
    Private _GasModule1 As Global.System.Data.Linq.EntityRef(Of GasModule)
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        ' All three references start with nothing loaded or assigned, so GasRequestCore, GasModule
        ' and MW_GasUnitModuleRequestType can be set as plain numbers on a new object.
        Me._MW_GasUnitModuleRequestType1 = CType(Nothing,Global.System.Data.Linq.EntityRef(Of MW_GasUnitModuleRequestType))
        Me._GasRequestCore1 = CType(Nothing,Global.System.Data.Linq.EntityRef(Of GasRequestCore))
        Me._GasModule1 = CType(Nothing,Global.System.Data.Linq.EntityRef(Of GasModule))
    End Sub
    
    ''' <summary>
    ''' This is a required foreign key that is not part of the primary key. Moving a unit to another
    ''' request changes this column, not the row's identity.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasRequestCore", DbType:="Decimal(36,0) NOT NULL")>  _
    Public Property GasRequestCore() As Decimal
        Get
            Return Me._GasRequestCore
        End Get
        Set
            If ((Me._GasRequestCore = value)=  _
                        false)  Then
                ' With GasRequestCore1 already loaded or assigned, a different number throws
                ' ForeignKeyReferenceAlreadyHasValueException, so the move has to be made by
                ' assigning GasRequestCore1.
                If Me._GasRequestCore1.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._GasRequestCore = value
                Me.SendPropertyChanged("GasRequestCore")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' GasModule and UnitNo together make up the primary key. Units 1 and 2 of module 5 are two
    ''' rows, and unit 1 of module 6 is a third. UnitNo has no association, so its setter has no
    ''' guard.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasModule", DbType:="Decimal(36,0) NOT NULL", IsPrimaryKey:=true)>  _
    Public Property GasModule() As Decimal
        Get
            Return Me._GasModule
        End Get
        Set
            If ((Me._GasModule = value)=  _
                        false)  Then
                If Me._GasModule1.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._GasModule = value
                Me.SendPropertyChanged("GasModule")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UnitNo", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property UnitNo() As Integer
        Get
            Return Me._UnitNo
        End Get
        Set
            If ((Me._UnitNo = value)=  _
                        false)  Then
                Me.SendPropertyChanging
                Me._UnitNo = value
                Me.SendPropertyChanged("UnitNo")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            ' The comparison is ordinal and accepts Nothing. The setter does not check the
            ' column's 250-character limit, so a longer text is caught only by the database when
            ' the row is submitted.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int NOT NULL")>  _
    Public Property Creator() As Integer
        Get
            Return Me._Creator
        End Get
        Set
            If ((Me._Creator = value)=  _
                        false)  Then
                Me.SendPropertyChanging
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Unlike CreatedDate in GasModulePackage and GasPackageSetting, this column is mapped as
    ''' nullable, so Nothing is a storable value.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_GasUnitModuleRequestType", DbType:="SmallInt")>  _
    Public Property MW_GasUnitModuleRequestType() As System.Nullable(Of Short)
        Get
            Return Me._MW_GasUnitModuleRequestType
        End Get
        Set
            ' Nullable Equals treats two missing values as equal, so setting Nothing on a unit
            ' with no request type raises no events. Any other change is refused below if
            ' MW_GasUnitModuleRequestType1 already holds an entity.
            If (Me._MW_GasUnitModuleRequestType.Equals(value) = false) Then
                If Me._MW_GasUnitModuleRequestType1.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._MW_GasUnitModuleRequestType = value
                Me.SendPropertyChanged("MW_GasUnitModuleRequestType")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_GasUnitModuleRequestType_GasUnit", Storage:="_MW_GasUnitModuleRequestType1", ThisKey:="MW_GasUnitModuleRequestType", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MW_GasUnitModuleRequestType1() As MW_GasUnitModuleRequestType
        Get
            Return Me._MW_GasUnitModuleRequestType1.Entity
        End Get
        Set
            Dim previousValue As MW_GasUnitModuleRequestType = Me._MW_GasUnitModuleRequestType1.Entity
            ' The second condition lets the first assignment proceed even when the value matches
            ' the current entity. That marks the reference as assigned and so turns on the guard
            ' in the scalar setter.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MW_GasUnitModuleRequestType1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is emptied before Remove is called on the old request type's
                    ' GasUnits. A re-entrant call back into this setter then sees no change and
                    ' stops.
                    Me._MW_GasUnitModuleRequestType1.Entity = Nothing
                    previousValue.GasUnits.Remove(Me)
                End If
                Me._MW_GasUnitModuleRequestType1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.GasUnits.Add(Me)
                    Me._MW_GasUnitModuleRequestType = value.ID
                Else
                    ' Clearing this association stores Nothing, so the column goes back to NULL.
                    ' The two Decimal keys below fall to 0 instead, because their fields are not
                    ' nullable.
                    Me._MW_GasUnitModuleRequestType = CType(Nothing,System.Nullable(Of Short))
                End If
                Me.SendPropertyChanged("MW_GasUnitModuleRequestType1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasRequestCore_GasUnit", Storage:="_GasRequestCore1", ThisKey:="GasRequestCore", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property GasRequestCore1() As GasRequestCore
        Get
            Return Me._GasRequestCore1.Entity
        End Get
        Set
            Dim previousValue As GasRequestCore = Me._GasRequestCore1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._GasRequestCore1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._GasRequestCore1.Entity = Nothing
                    previousValue.GasUnits.Remove(Me)
                End If
                Me._GasRequestCore1.Entity = value
                ' Example: a unit under request 12 that is assigned to request 15 is removed from
                ' request 12's GasUnits and added to request 15's. It ends with GasRequestCore
                ' equal to 15, after one PropertyChanging and one PropertyChanged named
                ' GasRequestCore1.
                If (Not (value) Is Nothing) Then
                    value.GasUnits.Add(Me)
                    Me._GasRequestCore = value.ID
                Else
                    Me._GasRequestCore = CType(Nothing,Decimal)
                End If
                Me.SendPropertyChanged("GasRequestCore1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasModule_GasUnit", Storage:="_GasModule1", ThisKey:="GasModule", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property GasModule1() As GasModule
        Get
            Return Me._GasModule1.Entity
        End Get
        Set
            Dim previousValue As GasModule = Me._GasModule1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._GasModule1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._GasModule1.Entity = Nothing
                    previousValue.GasUnits.Remove(Me)
                End If
                Me._GasModule1.Entity = value
                If (Not (value) Is Nothing) Then
                    ' GasModule is half of the primary key, so this setter also changes the key
                    ' the object carries. Assigning a module with ID 9 makes the key (9, UnitNo).
                    value.GasUnits.Add(Me)
                    Me._GasModule = value.ID
                Else
                    Me._GasModule = CType(Nothing,Decimal)
                End If
                Me.SendPropertyChanged("GasModule1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' This notifies only when a handler is attached, always with the shared empty-name argument.
    ''' It is Overridable, so a subclass can extend the notification.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, GasUnit.emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' This sends the exact property name. For an association change that is the association's
    ''' name, such as "GasModule1", not the key column it rewrote.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
End Class
