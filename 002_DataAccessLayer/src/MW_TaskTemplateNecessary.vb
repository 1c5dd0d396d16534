' Maps rows of the dbo.MW_TaskTemplateNecessary table to objects for LINQ to SQL. Each row has a
' SmallInt key, a description and three one-to-many child collections. Each column setter compares
' the new value with the stored one. Only when they differ does it call SendPropertyChanging,
' write the field and then call SendPropertyChanged, so a change tracker can capture the original
' state before the write. The constructor wires each EntitySet to an attach and a detach callback,
' so adding or removing a child keeps that child's back-reference to this instance in step.
Option Strict On
Option Explicit On

Imports System.Data.Linq

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MW_TaskTemplateNecessary")> _
Public Class MW_TaskTemplateNecessary
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One shared changing-event argument that carries no property name is reused by every instance
    ''' for every notification, so raising PropertyChanging allocates nothing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _ID As Short

    Private _Description As String

    Private _TaskTemplates As EntitySet(Of TaskTemplate)

    Private _TaskTemplateHistories As EntitySet(Of TaskTemplateHistory)

    Private _TemplateOfficeRequestFiles As EntitySet(Of TemplateOfficeRequestFile)

    Public Sub New()
        ' Each set gets its callbacks here, before any getter can hand it out; without them,
        ' nothing would set or clear the children's back-references when items are added or
        ' removed.
        Me._TaskTemplates = New EntitySet(Of TaskTemplate)(AddressOf Me.attach_TaskTemplates, AddressOf Me.detach_TaskTemplates)
        Me._TaskTemplateHistories = New EntitySet(Of TaskTemplateHistory)(AddressOf Me.attach_TaskTemplateHistories, AddressOf Me.detach_TaskTemplateHistories)
        Me._TemplateOfficeRequestFiles = New EntitySet(Of TemplateOfficeRequestFile)(AddressOf Me.attach_TemplateOfficeRequestFiles, AddressOf Me.detach_TemplateOfficeRequestFiles)
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", DbType:="SmallInt NOT NULL", IsPrimaryKey:=true)> _
    Public Property ID() As Short
        Get
            Return Me._ID
        End Get
        Set
            ' Equal values return early with no events, so writing 5 over 5 does not mark the row
            ' as changed; a change from 5 to 6 raises Changing, writes the field, then raises
            ' Changed, in that order.
            If ((Me._ID = value) _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            ' Static String.Equals compares ordinally and accepts Nothing on either side, so
            ' Nothing over Nothing raises no events while "abc" over "ABC" counts as a change. The
            ' setter does not check length; the 250 limit appears only in the mapping.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Holds the TaskTemplate rows whose MW_TaskTemplateNecessary member equals this ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_TaskTemplateNecessary_TaskTemplate", Storage:="_TaskTemplates", ThisKey:="ID", OtherKey:="MW_TaskTemplateNecessary")> _
    Public Property TaskTemplates() As EntitySet(Of TaskTemplate)
        Get
            Return Me._TaskTemplates
        End Get
        Set
            ' Assign refills the existing set instead of replacing the field, so the attach and
            ' detach callbacks wired in the constructor stay in effect.
            Me._TaskTemplates.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_TaskTemplateNecessary_TaskTemplateHistory", Storage:="_TaskTemplateHistories", ThisKey:="ID", OtherKey:="MW_TaskTemplateNecessary")> _
    Public Property TaskTemplateHistories() As EntitySet(Of TaskTemplateHistory)
        Get
            Return Me._TaskTemplateHistories
        End Get
        Set
            Me._TaskTemplateHistories.Assign(value)
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_TaskTemplateNecessary_TemplateOfficeRequestFile", Storage:="_TemplateOfficeRequestFiles", ThisKey:="ID", OtherKey:="MW_TaskTemplateNecessary")> _
    Public Property TemplateOfficeRequestFiles() As EntitySet(Of TemplateOfficeRequestFile)
        Get
            Return Me._TemplateOfficeRequestFiles
        End Get
        Set
            Me._TemplateOfficeRequestFiles.Assign(value)
        End Set
    End Property

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        ' With no subscribers nothing is raised; the method is Overridable, so a subclass can
        ' change how notices go out.
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub

    ''' <summary>
    ''' Runs when a TaskTemplate enters TaskTemplates. This instance first reports that it is
    ''' changing, then the child's MW_TaskTemplateNecessary1 is pointed at this instance, so both
    ''' ends of the association agree.
    ''' </summary>
    Private Sub attach_TaskTemplates(ByVal entity As TaskTemplate)
        Me.SendPropertyChanging
        entity.MW_TaskTemplateNecessary1 = Me
    End Sub

    ''' <summary>
    ''' Runs when a TaskTemplate leaves the set and clears the child's back-reference after the same
    ''' changing notice.
    ''' </summary>
    Private Sub detach_TaskTemplates(ByVal entity As TaskTemplate)
        Me.SendPropertyChanging
        entity.MW_TaskTemplateNecessary1 = Nothing
    End Sub

    ''' <summary>
    ''' TaskTemplateHistories and TemplateOfficeRequestFiles follow the same pattern: each sets its
    ''' child's MW_TaskTemplateNecessary1 on add and sets it to Nothing on remove.
    ''' </summary>
    Private Sub attach_TaskTemplateHistories(ByVal entity As TaskTemplateHistory)
        Me.SendPropertyChanging
        entity.MW_TaskTemplateNecessary1 = Me
    End Sub

    Private Sub detach_TaskTemplateHistories(ByVal entity As TaskTemplateHistory)
        Me.SendPropertyChanging
        entity.MW_TaskTemplateNecessary1 = Nothing
    End Sub

    Private Sub attach_TemplateOfficeRequestFiles(ByVal entity As TemplateOfficeRequestFile)
        Me.SendPropertyChanging
        entity.MW_TaskTemplateNecessary1 = Me
    End Sub

    Private Sub detach_TemplateOfficeRequestFiles(ByVal entity As TemplateOfficeRequestFile)
        Me.SendPropertyChanging
        entity.MW_TaskTemplateNecessary1 = Nothing
    End Sub
End Class
