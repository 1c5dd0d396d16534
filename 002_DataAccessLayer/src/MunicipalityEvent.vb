' A LINQ to SQL entity mapped to the dbo.MunicipalityEvent table. Each column is exposed as a
' property whose setter skips equal values and otherwise raises PropertyChanging, stores the
' value, and raises PropertyChanged, in that order, so that a DataContext can track edits. The ID
' column is an identity key filled in by the database on insert, and every date and time is held
' as a string.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Common
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MunicipalityEvent")>  _
Partial Public Class MunicipalityEvent
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared, name-less argument object serves every PropertyChanging raise across all
    ''' instances of this class.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' The value is 0 until insertion syncs back the database-generated identity.
    ''' </summary>
    Private _ID As Decimal
    
    Private _EventDate As String
    
    Private _EventTime As String
    
    ''' <summary>
    ''' Nullable Short matching a SmallInt column. Nothing stands for SQL NULL.
    ''' </summary>
    Private _MW_EventType As System.Nullable(Of Short)
    
    Private _Err As String
    
    Private _NID As String
    
    Private _RefNO As String
    
    Private _UserFullName As String
    
    Private _MemberFullName As String
    
    Private _MemberShipESNo As String
    
    Private _MW_MemberTask As System.Nullable(Of Short)
    
    Private _MW_MemberCourse As System.Nullable(Of Short)
    
    Private _ResponseDate As String
    
    Private _ResponseTime As String
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Adds no setup, so all fields start at their defaults: ID at 0 and the rest at Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The column is Decimal(18,0), so identities are whole numbers of up to 18 digits.
    ''' IsDbGenerated keeps the column out of INSERT statements, and AutoSync.OnInsert writes the
    ''' generated value into _ID afterward.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            ' Reassigning the current ID is a no-op and raises no events.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Dates and times here are free-form NVarChar(50) strings. No format is checked, so any text
    ''' up to the column length is accepted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EventDate", DbType:="NVarChar(50)")>  _
    Public Property EventDate() As String
        Get
            Return Me._EventDate
        End Get
        Set
            If (String.Equals(Me._EventDate, value) = false) Then
                Me.SendPropertyChanging
                Me._EventDate = value
                Me.SendPropertyChanged("EventDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EventTime", DbType:="NVarChar(50)")>  _
    Public Property EventTime() As String
        Get
            Return Me._EventTime
        End Get
        Set
            If (String.Equals(Me._EventTime, value) = false) Then
                Me.SendPropertyChanging
                Me._EventTime = value
                Me.SendPropertyChanged("EventTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_EventType", DbType:="SmallInt")>  _
    Public Property MW_EventType() As System.Nullable(Of Short)
        Get
            Return Me._MW_EventType
        End Get
        Set
            ' Nullable Equals means Nothing to Nothing is not a change, but Nothing to 0 is.
            If (Me._MW_EventType.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MW_EventType = value
                Me.SendPropertyChanged("MW_EventType")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Err", DbType:="NVarChar(4000)")>  _
    Public Property Err() As String
        Get
            Return Me._Err
        End Get
        Set
            ' String.Equals tolerates Nothing on both sides and is case-sensitive. Setting ""
            ' where Nothing was stored counts as a change.
            If (String.Equals(Me._Err, value) = false) Then
                Me.SendPropertyChanging
                Me._Err = value
                Me.SendPropertyChanged("Err")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NID", DbType:="NVarChar(250)")>  _
    Public Property NID() As String
        Get
            Return Me._NID
        End Get
        Set
            If (String.Equals(Me._NID, value) = false) Then
                Me.SendPropertyChanging
                Me._NID = value
                Me.SendPropertyChanged("NID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RefNO", DbType:="NVarChar(250)")>  _
    Public Property RefNO() As String
        Get
            Return Me._RefNO
        End Get
        Set
            If (String.Equals(Me._RefNO, value) = false) Then
                Me.SendPropertyChanging
                Me._RefNO = value
                Me.SendPropertyChanged("RefNO")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserFullName", DbType:="NVarChar(250)")>  _
    Public Property UserFullName() As String
        Get
            Return Me._UserFullName
        End Get
        Set
            If (String.Equals(Me._UserFullName, value) = false) Then
                Me.SendPropertyChanging
                Me._UserFullName = value
                Me.SendPropertyChanged("UserFullName")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberFullName", DbType:="NVarChar(250)")>  _
    Public Property MemberFullName() As String
        Get
            Return Me._MemberFullName
        End Get
        Set
            If (String.Equals(Me._MemberFullName, value) = false) Then
                Me.SendPropertyChanging
                Me._MemberFullName = value
                Me.SendPropertyChanged("MemberFullName")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberShipESNo", DbType:="NVarChar(250)")>  _
    Public Property MemberShipESNo() As String
        Get
            Return Me._MemberShipESNo
        End Get
        Set
            If (String.Equals(Me._MemberShipESNo, value) = false) Then
                Me.SendPropertyChanging
                Me._MemberShipESNo = value
                Me.SendPropertyChanged("MemberShipESNo")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberTask", DbType:="SmallInt")>  _
    Public Property MW_MemberTask() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberTask
        End Get
        Set
            If (Me._MW_MemberTask.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MW_MemberTask = value
                Me.SendPropertyChanged("MW_MemberTask")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCourse", DbType:="SmallInt")>  _
    Public Property MW_MemberCourse() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCourse
        End Get
        Set
            If (Me._MW_MemberCourse.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MW_MemberCourse = value
                Me.SendPropertyChanged("MW_MemberCourse")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Unlike EventDate and EventTime, this column and ResponseTime allow up to 250 characters.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ResponseDate", DbType:="NVarChar(250)")>  _
    Public Property ResponseDate() As String
        Get
            Return Me._ResponseDate
        End Get
        Set
            If (String.Equals(Me._ResponseDate, value) = false) Then
                Me.SendPropertyChanging
                Me._ResponseDate = value
                Me.SendPropertyChanged("ResponseDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ResponseTime", DbType:="NVarChar(250)")>  _
    Public Property ResponseTime() As String
        Get
            Return Me._ResponseTime
        End Get
        Set
            If (String.Equals(Me._ResponseTime, value) = false) Then
                Me.SendPropertyChanging
                Me._ResponseTime = value
                Me.SendPropertyChanged("ResponseTime")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Raises only when at least one handler is attached, checked through the event's hidden
    ''' PropertyChangingEvent field. It must run before the field is assigned.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Creates fresh arguments carrying the property name for each notification. It runs only after
    ''' the new value has been stored.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
