' Maps one row of the dbo.BI_EvvilinFormType table for LINQ to SQL and carries its one-to-many
' link to EvvilinPrintForm rows. Each scalar setter works in the same order: it skips unchanged
' values, raises PropertyChanging, stores the value, then raises PropertyChanged with the
' property's name. The EntitySet built in the constructor calls back into attach and detach.
' Adding a print form to the collection therefore points that form back at this type, and removing
' one clears that link.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Table(Name:="dbo.BI_EvvilinFormType")>  _
Partial Public Class BI_EvvilinFormType
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
	
    ''' <summary>
    ''' One shared instance with an empty name is reused for every PropertyChanging event, so
    ''' listeners learn that the entity is about to change but not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
	
    Private _ID As Integer
	
    Private _Description As String
	
    Private _FileName As String
	
    Private _EvvilinPrintForms As EntitySet(Of EvvilinPrintForm)
	
    Public Sub New()
        MyBase.New
        ' The callbacks are wired here, before any form can be added, so that each add or remove
        ' goes through attach or detach and updates the child's back-reference.
        Me._EvvilinPrintForms = New EntitySet(Of EvvilinPrintForm)(AddressOf Me.attach_EvvilinPrintForms, AddressOf Me.detach_EvvilinPrintForms)
    End Sub
	
    ''' <summary>
    ''' The database assigns this identity on insert, and AutoSync.OnInsert copies it back into _ID
    ''' after the insert is submitted; until then a new object holds 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Integer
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
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            ' String.Equals is ordinal and case-sensitive and treats Nothing and an empty string
            ' as different, so replacing Nothing with an empty string still raises both events.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
	
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FileName", DbType:="NVarChar(50)")>  _
    Public Property FileName() As String
        Get
            Return Me._FileName
        End Get
        Set
            If (String.Equals(Me._FileName, value) = false) Then
                Me.SendPropertyChanging
                Me._FileName = value
                Me.SendPropertyChanged("FileName")
            End If
        End Set
    End Property
	
    ''' <summary>
    ''' One form type to many EvvilinPrintForm rows, joined on their BI_EvvilinFormType column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_EvvilinFormType_EvvilinPrintForm", Storage:="_EvvilinPrintForms", ThisKey:="ID", OtherKey:="BI_EvvilinFormType")>  _
    Public Property EvvilinPrintForms() As EntitySet(Of EvvilinPrintForm)
        Get
            Return Me._EvvilinPrintForms
        End Get
        Set
            ' Assign replaces the collection's contents with those of value, running detach for
            ' dropped forms and attach for added ones, instead of swapping out the EntitySet
            ' instance.
            Me._EvvilinPrintForms.Assign(value)
        End Set
    End Property
	
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
	
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            ' Raised before the field is overwritten so a subscriber, such as a DataContext
            ' tracking this entity, can capture the old state first.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
	
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
	
    Private Sub attach_EvvilinPrintForms(ByVal entity As EvvilinPrintForm)
        ' Raised on this parent before the child's reference changes, so this entity is reported
        ' as changing too.
        Me.SendPropertyChanging
        entity.BI_EvvilinFormType1 = Me
    End Sub
	
    Private Sub detach_EvvilinPrintForms(ByVal entity As EvvilinPrintForm)
        Me.SendPropertyChanging
        entity.BI_EvvilinFormType1 = Nothing
    End Sub
End Class
