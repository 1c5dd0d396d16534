' Maps each row of dbo.MW_ExceptionTaskMemberCoreSpecializationType to an object for LINQ to SQL.
' Each object holds a SmallInt primary key, an optional description of up to 250 characters, and
' the set of MemberCoreSanadExceptionTemplate rows whose
' MW_ExceptionTaskMemberCoreSpecializationType column equals this ID. Every setter raises
' PropertyChanging before writing its field and PropertyChanged after, which lets a tracking
' DataContext save original values and see edits. The collection's attach and detach callbacks
' keep each child's back-reference in step with its membership.
Imports System.ComponentModel
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.MW_ExceptionTaskMemberCoreSpecializationType")>  _
Public Class MW_ExceptionTaskMemberCoreSpecializationType
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared argument with an empty property name is reused for every PropertyChanging raise,
    ''' so no object is allocated per edit; listeners learn only that something is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Short
    
    Private _Description As String
    
    Private _MemberCoreSanadExceptionTemplates As System.Data.Linq.EntitySet(Of MemberCoreSanadExceptionTemplate)
    
    Public Sub New()
        MyBase.New
        Me._MemberCoreSanadExceptionTemplates = New System.Data.Linq.EntitySet(Of MemberCoreSanadExceptionTemplate)(AddressOf Me.attach_MemberCoreSanadExceptionTemplates, AddressOf Me.detach_MemberCoreSanadExceptionTemplates)
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set
            ' Events fire only on a real change, so writing the current ID again, say 3 over 3,
            ' leaves the object unmarked.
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
            ' The shared String.Equals treats Nothing and Nothing as equal but Nothing and an
            ' empty string as different, and it compares ordinally, so a change of letter case
            ' alone counts as an edit.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_ExceptionTaskMemberCoreSpecializationType_MemberCoreSanadExceptionTempl"& _ 
        "ate", Storage:="_MemberCoreSanadExceptionTemplates", ThisKey:="ID", OtherKey:="MW_ExceptionTaskMemberCoreSpecializationType")>  _
    Public Property MemberCoreSanadExceptionTemplates() As System.Data.Linq.EntitySet(Of MemberCoreSanadExceptionTemplate)
        Get
            Return Me._MemberCoreSanadExceptionTemplates
        End Get
        Set
            Me._MemberCoreSanadExceptionTemplates.Assign(value)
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
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    Private Sub attach_MemberCoreSanadExceptionTemplates(ByVal entity As MemberCoreSanadExceptionTemplate)
        ' The EntitySet calls this when a template is added; the changing notice is raised before
        ' the child's reference is set, as with every other change on this object.
        Me.SendPropertyChanging
        entity.MW_ExceptionTaskMemberCoreSpecializationType1 = Me
    End Sub
    
    Private Sub detach_MemberCoreSanadExceptionTemplates(ByVal entity As MemberCoreSanadExceptionTemplate)
        Me.SendPropertyChanging
        entity.MW_ExceptionTaskMemberCoreSpecializationType1 = Nothing
    End Sub
End Class
