' Represents one row of dbo.MW_ExceptionTaskSuppType for LINQ to SQL. Each object holds a SmallInt
' key, a description of at most 250 characters, and the MemberCoreSanadExceptionTemplate rows
' whose MW_ExceptionTaskSuppType column matches that key. Setters notify listeners before and
' after changing a field, and only when the value differs, so a DataContext can track edits. The
' child collection is built in the constructor with callbacks that set or clear each child's
' reference to this object as the child enters or leaves.
Imports System.ComponentModel
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.MW_ExceptionTaskSuppType")>  _
Public Class MW_ExceptionTaskSuppType
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Short
    
    Private _Description As String
    
    Private _MemberCoreSanadExceptionTemplates As System.Data.Linq.EntitySet(Of MemberCoreSanadExceptionTemplate)
    
    Public Sub New()
        MyBase.New
        ' An EntitySet built with onAdd and onRemove delegates calls attach on each Add and detach
        ' on each Remove, which is how the child's side of the link is kept up.
        Me._MemberCoreSanadExceptionTemplates = New System.Data.Linq.EntitySet(Of MemberCoreSanadExceptionTemplate)(AddressOf Me.attach_MemberCoreSanadExceptionTemplates, AddressOf Me.detach_MemberCoreSanadExceptionTemplates)
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ID() As Short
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
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ExceptionTaskSuppType_MemberCoreSanadExceptionTemplate", Storage:="_MemberCoreSanadExceptionTemplates", ThisKey:="ID", OtherKey:="MW_ExceptionTaskSuppType")>  _
    Public Property MemberCoreSanadExceptionTemplates() As System.Data.Linq.EntitySet(Of MemberCoreSanadExceptionTemplate)
        Get
            Return Me._MemberCoreSanadExceptionTemplates
        End Get
        Set
            ' Assign swaps the contents into the existing set instead of replacing the set, so the
            ' callbacks wired in the constructor still run for items that enter or leave.
            Me._MemberCoreSanadExceptionTemplates.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden field behind the event; when no handler is attached
        ' it is Nothing and nothing is raised.
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    Private Sub attach_MemberCoreSanadExceptionTemplates(ByVal entity As MemberCoreSanadExceptionTemplate)
        Me.SendPropertyChanging
        entity.MW_ExceptionTaskSuppType1 = Me
    End Sub
    
    Private Sub detach_MemberCoreSanadExceptionTemplates(ByVal entity As MemberCoreSanadExceptionTemplate)
        ' Clearing the child's reference on removal keeps it from pointing at this object after it
        ' leaves the collection.
        Me.SendPropertyChanging
        entity.MW_ExceptionTaskSuppType1 = Nothing
    End Sub
End Class
