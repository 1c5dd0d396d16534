' Maps the dbo.MW_ProjectCalcGroupType table for LINQ to SQL as an entity with a SmallInt key, a
' description of up to 250 characters and the BI_ProjectLicType rows that refer to it. Setters
' raise PropertyChanging before storing a new value and PropertyChanged after it, which lets a
' DataContext track edits. The child set is built in the constructor and calls back into this
' class on each add or remove, keeping the child's link to this row in step with membership.
Imports System.ComponentModel
Imports System.Data.Linq

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_ProjectCalcGroupType")>  _
Public Class MW_ProjectCalcGroupType
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty property name serves every changing notification, so
    ''' listeners learn only that this entity is about to change, not which property is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Private _ID As Short

    Private _Description As String

    Private _BI_ProjectLicTypes As EntitySet(Of BI_ProjectLicType)

    Public Sub New()
        MyBase.New()
        Me._BI_ProjectLicTypes = New EntitySet(Of BI_ProjectLicType)(AddressOf Me.attach_BI_ProjectLicTypes, AddressOf Me.detach_BI_ProjectLicTypes)
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set
            ' Assigning the current value does nothing: ID = 4 when _ID is already 4 raises no
            ' events, while ID = 7 raises changing, stores 7, then raises changed with "ID".
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            ' String.Equals treats Nothing and an empty string as different, so writing "" over a
            ' Nothing description still raises both events.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ProjectCalcGroupType_BI_ProjectLicType", Storage:="_BI_ProjectLicTypes", ThisKey:="ID", OtherKey:="MW_ProjectCalcGroupType")>  _
    Public Property BI_ProjectLicTypes() As EntitySet(Of BI_ProjectLicType)
        Get
            Return Me._BI_ProjectLicTypes
        End Get
        Set
            Me._BI_ProjectLicTypes.Assign(value)
        End Set
    End Property

    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    Private Sub attach_BI_ProjectLicTypes(ByVal entity As BI_ProjectLicType)
        Me.SendPropertyChanging
        entity.MW_ProjectCalcGroupType1 = Me
    End Sub

    Private Sub detach_BI_ProjectLicTypes(ByVal entity As BI_ProjectLicType)
        Me.SendPropertyChanging
        entity.MW_ProjectCalcGroupType1 = Nothing
    End Sub
End Class
