' Maps rows of the dbo.MW_ParamType table to objects for LINQ to SQL: a small-integer key, a
' description, an HTML text column and two child collections. Each scalar setter raises
' PropertyChanging before a real change and PropertyChanged after it, so a listener sees the old
' state first. The constructor builds both EntitySet fields with attach and detach callbacks.
' These callbacks keep each child's back-reference pointing at this parent as items are added to
' or removed from the sets.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Table(Name:="dbo.MW_ParamType")>  _
Public Class MW_ParamType
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance serves every PropertyChanging call, because the event carries no
    ''' property name and so never needs per-change data.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Short
    
    Private _Description As String
    
    Private _HTMLUI As String
    
    Private _BaseFormParamTemplates As EntitySet(Of BaseFormParamTemplate)
    
    Private _MemberCoreFormParams As EntitySet(Of MemberCoreFormParam)
    
    Public Sub New()
        MyBase.New
        ' The sets are wired to their callbacks here. Adding a child to a set runs the matching
        ' attach method, and removing a child runs the matching detach method.
        Me._BaseFormParamTemplates = New EntitySet(Of BaseFormParamTemplate)(AddressOf Me.attach_BaseFormParamTemplates, AddressOf Me.detach_BaseFormParamTemplates)
        Me._MemberCoreFormParams = New EntitySet(Of MemberCoreFormParam)(AddressOf Me.attach_MemberCoreFormParams, AddressOf Me.detach_MemberCoreFormParams)
    End Sub
    
    ''' <summary>
    ''' Primary key. The setter compares before notifying. If _ID is already 3, assigning 3 raises
    ''' nothing. Assigning 5 raises PropertyChanging, stores 5, then raises PropertyChanged with
    ''' "ID".
    ''' </summary>
    <Column(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)>  _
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
    
    <Column(Storage:="_Description", DbType:="NVarChar(250)")>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            ' The shared String.Equals treats two Nothing values as equal, so writing Nothing over
            ' Nothing raises no events. Writing an empty string over Nothing does count as a
            ' change.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    <Column(Storage:="_HTMLUI", DbType:="NVarChar(2500)")>  _
    Public Property HTMLUI() As String
        Get
            Return Me._HTMLUI
        End Get
        Set
            If (String.Equals(Me._HTMLUI, value) = false) Then
                Me.SendPropertyChanging
                Me._HTMLUI = value
                Me.SendPropertyChanged("HTMLUI")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Children belong to this set when their MW_ParamType column equals this ID.
    ''' </summary>
    <Association(Name:="MW_ParamType_BaseFormParamTemplate", Storage:="_BaseFormParamTemplates", ThisKey:="ID", OtherKey:="MW_ParamType")>  _
    Public Property BaseFormParamTemplates() As EntitySet(Of BaseFormParamTemplate)
        Get
            Return Me._BaseFormParamTemplates
        End Get
        Set
            ' Assign loads the given items into the existing set instead of replacing the field,
            ' so the set built in the constructor, with its callbacks, stays in place.
            Me._BaseFormParamTemplates.Assign(value)
        End Set
    End Property
    
    <Association(Name:="MW_ParamType_MemberCoreFormParam", Storage:="_MemberCoreFormParams", ThisKey:="ID", OtherKey:="MW_ParamType")>  _
    Public Property MemberCoreFormParams() As EntitySet(Of MemberCoreFormParam)
        Get
            Return Me._MemberCoreFormParams
        End Get
        Set
            Me._MemberCoreFormParams.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        ' Listeners get no property name here, only notice that this object is about to change.
        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
    
    Private Sub attach_BaseFormParamTemplates(ByVal entity As BaseFormParamTemplate)
        ' The parent announces a change before the child is linked, then points the child's
        ' back-reference at this instance.
        Me.SendPropertyChanging
        entity.MW_ParamType1 = Me
    End Sub
    
    Private Sub detach_BaseFormParamTemplates(ByVal entity As BaseFormParamTemplate)
        Me.SendPropertyChanging
        ' Clearing the back-reference unlinks a child that has left the set.
        entity.MW_ParamType1 = Nothing
    End Sub
    
    Private Sub attach_MemberCoreFormParams(ByVal entity As MemberCoreFormParam)
        Me.SendPropertyChanging
        ' Same linking as for BaseFormParamTemplates, applied to MemberCoreFormParam children.
        entity.MW_ParamType1 = Me
    End Sub
    
    Private Sub detach_MemberCoreFormParams(ByVal entity As MemberCoreFormParam)
        Me.SendPropertyChanging
        entity.MW_ParamType1 = Nothing
    End Sub
End Class
