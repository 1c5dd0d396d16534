' Maps dbo.MW_GasReportType, a short-keyed description table, for LINQ to SQL and exposes the
' BI_GasResponseType rows that refer to each entry. Setters raise PropertyChanging then
' PropertyChanged only when a value differs, and the EntitySet's attach and detach callbacks set
' or clear each child's MW_GasReportType1 reference.
Imports System.Data.Linq.Mapping
Imports System.Data.Linq
Imports System.ComponentModel

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_GasReportType")>  _
Public Class MW_GasReportType
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared notice with an empty property name serves every setter of every instance.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Short

    Private _Description As String

    Private _BI_GasResponseTypes As EntitySet(Of BI_GasResponseType)

    Public Sub New()
        MyBase.New
        ' Wiring the callbacks here makes every add to or remove from BI_GasResponseTypes update
        ' the child's back-reference.
        Me._BI_GasResponseTypes = New EntitySet(Of BI_GasResponseType)(AddressOf Me.attach_BI_GasResponseTypes, AddressOf Me.detach_BI_GasResponseTypes)
    End Sub

    ''' <summary>
    ''' The database does not generate this key, so ID must be set before insert; new objects left
    ''' at 0 would share key 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ID As Short
        Get
            Return Me._ID
        End Get
        Set
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
    Public Property Description As String
        Get
            Return Me._Description
        End Get
        Set
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Children belong here when their MW_GasReportType member equals this ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_GasReportType_BI_GasResponseType", Storage:="_BI_GasResponseTypes", ThisKey:="ID", OtherKey:="MW_GasReportType")>  _
    Public Property BI_GasResponseTypes As EntitySet(Of BI_GasResponseType)
        Get
            Return Me._BI_GasResponseTypes
        End Get
        Set
            ' Assign fills the existing set rather than replacing it, keeping the constructor's
            ' callbacks attached.
            Me._BI_GasResponseTypes.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Runs on add: a changing notice on this parent, then the child points back at this row.
    ''' </summary>
    Private Sub attach_BI_GasResponseTypes(ByVal entity As BI_GasResponseType)
        Me.SendPropertyChanging
        entity.MW_GasReportType1 = Me
    End Sub

    ''' <summary>
    ''' Runs on remove and clears the child's parent reference.
    ''' </summary>
    Private Sub detach_BI_GasResponseTypes(ByVal entity As BI_GasResponseType)
        Me.SendPropertyChanging
        entity.MW_GasReportType1 = Nothing
    End Sub
End Class
