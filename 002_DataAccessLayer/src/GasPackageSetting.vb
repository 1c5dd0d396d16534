''' <summary>
''' Maps one row of the dbo.GasPackageSetting table as a LINQ to SQL entity whose setters report
''' each real change through PropertyChanging and PropertyChanged, so a DataContext can track it.
''' Each row holds a database-generated ID, an integer BI_City value, a pair of 64-bit MinValue and
''' MaxValue numbers and a GasCourse key, plus creator and modifier columns. The GasCourse number
''' and the GasCourse1 reference are two views of one foreign key. Once the reference is loaded or
''' assigned, the number can change only through the reference. Setting the reference rewrites the
''' number and moves this row between the courses' GasPackageSettings collections.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.GasPackageSetting")>  _
Public Class GasPackageSetting
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One cached argument object with an empty name serves every PropertyChanging notification of
    ''' every instance, so no allocation is made per change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Decimal
    
    Private _BI_City As Integer
    
    Private _MinValue As Long
    
    Private _MaxValue As Long
    
    Private _GasCourse As Integer
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As Integer
    
    Private _CreatedDate As String
    
    Private _GasCourse1 As Global.System.Data.Linq.EntityRef(Of GasCourse)
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        ' In its default state the reference is neither loaded nor assigned, so GasCourse stays
        ' directly settable until GasCourse1 is set or loaded.
        Me._GasCourse1 = CType(Nothing,Global.System.Data.Linq.EntityRef(Of GasCourse))
    End Sub
    
    ''' <summary>
    ''' This is an identity column filled by the database. A new object keeps ID 0 until it is
    ''' inserted, after which AutoSync OnInsert copies the generated value back into _ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            If ((Me._ID = value)=  _
                        false)  Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_City", DbType:="Int NOT NULL")>  _
    Public Property BI_City() As Integer
        Get
            Return Me._BI_City
        End Get
        Set
            If ((Me._BI_City = value)=  _
                        false)  Then
                Me.SendPropertyChanging
                Me._BI_City = value
                Me.SendPropertyChanged("BI_City")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' MinValue and MaxValue are BigInt columns mapped to Long and set independently. Each setter
    ''' compares only its own old and new value.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MinValue", DbType:="BigInt NOT NULL")>  _
    Public Property MinValue() As Long
        Get
            Return Me._MinValue
        End Get
        Set
            If ((Me._MinValue = value)=  _
                        false)  Then
                Me.SendPropertyChanging
                Me._MinValue = value
                Me.SendPropertyChanged("MinValue")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MaxValue", DbType:="BigInt NOT NULL")>  _
    Public Property MaxValue() As Long
        Get
            Return Me._MaxValue
        End Get
        Set
            If ((Me._MaxValue = value)=  _
                        false)  Then
                Me.SendPropertyChanging
                Me._MaxValue = value
                Me.SendPropertyChanged("MaxValue")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasCourse", DbType:="Int NOT NULL")>  _
    Public Property GasCourse() As Integer
        Get
            Return Me._GasCourse
        End Get
        Set
            If ((Me._GasCourse = value)=  _
                        false)  Then
                ' Once GasCourse1 holds a loaded or assigned course, writing a different GasCourse
                ' number throws ForeignKeyReferenceAlreadyHasValueException. This keeps the key
                ' from drifting away from the referenced row.
                If Me._GasCourse1.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._GasCourse = value
                Me.SendPropertyChanged("GasCourse")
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
    ''' CanBeNull false marks CreatedDate as required, whereas ModifiedDate and Modifier are mapped
    ''' as nullable.
    ''' </summary>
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
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="GasCourse_GasPackageSetting", Storage:="_GasCourse1", ThisKey:="GasCourse", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property GasCourse1() As GasCourse
        Get
            Return Me._GasCourse1.Entity
        End Get
        Set
            Dim previousValue As GasCourse = Me._GasCourse1.Entity
            ' The setter runs when the course differs or when the reference has never been loaded
            ' or assigned. Even a first assignment of Nothing goes through and marks the reference
            ' as assigned.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._GasCourse1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is emptied before the old course's collection drops this row.
                    ' A callback from that collection into this setter then finds nothing to
                    ' change.
                    Me._GasCourse1.Entity = Nothing
                    previousValue.GasPackageSettings.Remove(Me)
                End If
                Me._GasCourse1.Entity = value
                ' Example, moving from course 4 to course 6: course 4's GasPackageSettings loses
                ' this row, course 6's gains it, and GasCourse reads 6 without its own setter or
                ' event running. Assigning Nothing instead leaves GasCourse at Integer's default
                ' of 0. Either way PropertyChanged names GasCourse1.
                If (Not (value) Is Nothing) Then
                    value.GasPackageSettings.Add(Me)
                    Me._GasCourse = value.ID
                Else
                    Me._GasCourse = CType(Nothing,Integer)
                End If
                Me.SendPropertyChanged("GasCourse1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' This raises PropertyChanging only when at least one handler is attached, and the argument
    ''' never names the property.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, GasPackageSetting.emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' This is raised after the field is updated, with a fresh argument naming the property, such
    ''' as "MaxValue".
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
End Class
