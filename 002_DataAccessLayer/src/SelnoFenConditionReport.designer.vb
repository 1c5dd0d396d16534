Option Strict On
Option Explicit On
Imports Microsoft.VisualBasic
Imports System
Imports System.Collections.Generic
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.SelnoFenConditionReport")>  _
Public Class SelnoFenConditionReport
    Implements Global.System.ComponentModel.INotifyPropertyChanging, Global.System.ComponentModel.INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As Global.System.ComponentModel.PropertyChangingEventArgs = New Global.System.ComponentModel.PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Integer
    
    Private _SelnoFenReport As Global.System.Nullable(Of Integer)
    
    Private _Description As String
    
    Private _Condition As String
    
    Private _ExpNumber As Global.System.Nullable(Of Integer)
    
    Private _SelnoFenReport1 As Global.System.Data.Linq.EntityRef(Of SelnoFenReport)
    
    Public Sub New()
        MyBase.New
        Me._SelnoFenReport1 = New Global.System.Data.Linq.EntityRef(Of SelnoFenReport)()
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=Global.System.Data.Linq.Mapping.AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set (value As Integer)
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_SelnoFenReport", DbType:="Int")>  _
    Public Property SelnoFenReport() As Global.System.Nullable(Of Integer)
        Get
            Return Me._SelnoFenReport
        End Get
        Set (value As Global.System.Nullable(Of Integer))
            If (Me._SelnoFenReport.Equals(value) = false) Then
                If Me._SelnoFenReport1.HasLoadedOrAssignedValue Then
                    Throw New Global.System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging
                Me._SelnoFenReport = value
                Me.SendPropertyChanged("SelnoFenReport")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(500)")>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set (value As String)
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Condition", DbType:="NVarChar(500)")>  _
    Public Property Condition() As String
        Get
            Return Me._Condition
        End Get
        Set (value As String)
            If (String.Equals(Me._Condition, value) = false) Then
                Me.SendPropertyChanging
                Me._Condition = value
                Me.SendPropertyChanged("Condition")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExpNumber", DbType:="Int")>  _
    Public Property ExpNumber() As Global.System.Nullable(Of Integer)
        Get
            Return Me._ExpNumber
        End Get
        Set (value As Global.System.Nullable(Of Integer))
            If (Me._ExpNumber.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ExpNumber = value
                Me.SendPropertyChanged("ExpNumber")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="SelnoFenReport_SelnoFenConditionReport", Storage:="_SelnoFenReport1", ThisKey:="SelnoFenReport", OtherKey:="ID", IsForeignKey:=true, DeleteRule:="CASCADE")>  _
    Public Property SelnoFenReport1() As SelnoFenReport
        Get
            Return Me._SelnoFenReport1.Entity
        End Get
        Set (value As SelnoFenReport)
            Dim previousValue As SelnoFenReport = Me._SelnoFenReport1.Entity
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._SelnoFenReport1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._SelnoFenReport1.Entity = Nothing
                    previousValue.SelnoFenConditionReports.Remove(Me)
                End If
                Me._SelnoFenReport1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.SelnoFenConditionReports.Add(Me)
                    Me._SelnoFenReport = value.ID
                Else
                    Me._SelnoFenReport = CType(Nothing,Global.System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("SelnoFenReport1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As Global.System.ComponentModel.PropertyChangingEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, Global.DataAccessLayer.SelnoFenConditionReport.emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
