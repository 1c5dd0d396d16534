'''<summary>
'''گروه هزینه ماژول ها
'''</summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.GasModulePackage")>  _
Public Class GasModulePackage
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Every instance and every property share this one argument object. Each PropertyChanging
    ''' event therefore carries an empty property name, so a listener learns that something is about
    ''' to change but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' The GasPackage and GasModule fields hold the two key columns. Each is written by its own
    ''' property setter, and also by the matching association setter, which skips that setter's
    ''' guard and events.
    ''' </summary>
    Private _GasPackage As Decimal
    
    Private _GasModule As Decimal
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As Integer
    
    Private _CreatedDate As String
    
    Private _GasModule1 As Global.System.Data.Linq.EntityRef(Of GasModule)
    
    Private _GasPackage1 As Global.System.Data.Linq.EntityRef(Of GasPackage)
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        ' Both EntityRef structures start in their default state, with no entity loaded or
        ' assigned. A new object therefore has writable key properties, and its association
        ' getters return Nothing until a parent is assigned or loaded.
        Me._GasModule1 = CType(Nothing,Global.System.Data.Linq.EntityRef(Of GasModule))
        Me._GasPackage1 = CType(Nothing,Global.System.Data.Linq.EntityRef(Of GasPackage))
    End Sub
    
    ''' <summary>
    ''' GasPackage and GasModule together form the primary key, so there is one row per package and
    ''' module pair. For example, (3, 7) and (3, 8) are two rows linking package 3 to modules 7 and
    ''' 8.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasPackage", DbType:="Decimal(36,0) NOT NULL", IsPrimaryKey:=true)>  _
    Public Property GasPackage() As Decimal
        Get
            Return Me._GasPackage
        End Get
        Set
            If ((Me._GasPackage = value)=  _
                        false)  Then
                ' Once GasPackage1 holds an entity, the key must follow that entity. A different
                ' number here throws LINQ to SQL's ForeignKeyReferenceAlreadyHasValueException, so
                ' the change has to go through GasPackage1 instead.
                If Me._GasPackage1.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                ' The changing notification is raised before the field is written, so a tracking
                ' DataContext can record the original value first.
                Me.SendPropertyChanging
                Me._GasPackage = value
                Me.SendPropertyChanged("GasPackage")
            End If
        End Set
    End Property
    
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set
            ' Nullable equality treats two missing values as equal but Nothing and 0 as different.
            ' Moving between no modifier and modifier 0 still raises both events.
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
            ' String.Equals compares ordinally and accepts Nothing on either side. Because the
            ' column is fixed-length NChar(10), a value read back from the database is
            ' space-padded to ten characters, so assigning the same text unpadded counts as a
            ' change.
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
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10) NOT NULL", CanBeNull:=false)>  _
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
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasModule_GasModulePackage", Storage:="_GasModule1", ThisKey:="GasModule", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property GasModule1() As GasModule
        Get
            Return Me._GasModule1.Entity
        End Get
        Set
            Dim previousValue As GasModule = Me._GasModule1.Entity
            ' The second test lets the first assignment through even when the value equals the
            ' current entity, for example Nothing to Nothing. This marks the reference as
            ' assigned, which also switches on the guard in the GasModule setter.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._GasModule1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is emptied before this row is removed from the old module's
                    ' collection. If that removal calls back into this setter with Nothing, the
                    ' test above sees no change and returns instead of recursing.
                    Me._GasModule1.Entity = Nothing
                    previousValue.GasModulePackages.Remove(Me)
                End If
                Me._GasModule1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.GasModulePackages.Add(Me)
                    ' The key field is written directly rather than through the GasModule
                    ' property, so the guard is skipped. Assigning a module whose ID is 7 leaves
                    ' GasModule reading 7, but PropertyChanged is raised only under the name
                    ' GasModule1.
                    Me._GasModule = value.ID
                Else
                    ' With no parent, the key falls back to Decimal's default of 0, because the
                    ' field cannot hold a missing value.
                    Me._GasModule = CType(Nothing,Decimal)
                End If
                Me.SendPropertyChanged("GasModule1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasPackage_GasModulePackage", Storage:="_GasPackage1", ThisKey:="GasPackage", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property GasPackage1() As GasPackage
        Get
            Return Me._GasPackage1.Entity
        End Get
        Set
            Dim previousValue As GasPackage = Me._GasPackage1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._GasPackage1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    Me._GasPackage1.Entity = Nothing
                    previousValue.GasModulePackages.Remove(Me)
                End If
                Me._GasPackage1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.GasModulePackages.Add(Me)
                    Me._GasPackage = value.ID
                Else
                    Me._GasPackage = CType(Nothing,Decimal)
                End If
                Me.SendPropertyChanged("GasPackage1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' This raises the event only when a handler is attached, always with the shared empty-name
    ''' argument. It is Overridable, so a derived class can change the notification.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, GasModulePackage.emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
End Class
