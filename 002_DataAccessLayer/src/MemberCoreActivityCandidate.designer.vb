Option Strict On
Option Explicit On
Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Linq.Expressions

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreActivityCandidate")> _
Partial Public Class MemberCoreActivityCandidate
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared instance with an empty name serves every setter. The changing event only signals
    ''' that a change is coming, so it is not allocated again on each set.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Decimal
    
    Private _MemberCoreActivityRequest As System.Nullable(Of Decimal)
    
    Private _MemberCore As System.Nullable(Of Decimal)
    
    Private _CandidateDateTime As String
    
    Private _EngCandidateDateTime As System.Nullable(Of Date)
    
    Private _ScoreCandidate As System.Nullable(Of Double)
    
    Private _ErrCandidate As String
    
    Private _CodeSms As String
    
    Private _ExtraComment As String
    
    Private _NoneActive As System.Nullable(Of Integer)
    
    Private _EValue As System.Nullable(Of Double)
    
    Private _MW_MemberCoreActivitySuppNazer As System.Nullable(Of Short)
    
    Private _IssuingDateForSupp As String
    
    Private _Degree As System.Nullable(Of Short)
    
    Private _MemberCoreActivityRequestScanLogs As EntitySet(Of MemberCoreActivityRequestScanLog)
    
    Private _MW_MemberCoreActivitySuppNazer1 As EntityRef(Of MW_MemberCoreActivitySuppNazer)
    
    Private _MemberCore1 As EntityRef(Of MemberCore)
    
    Private _MemberCoreActivityRequest1 As EntityRef(Of MemberCoreActivityRequest)
    
    ''' <summary>
    ''' The scan log set gets attach and detach callbacks, so adding or removing a log also sets or
    ''' clears that log's link back to this record. The three single references start empty.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._MemberCoreActivityRequestScanLogs = New EntitySet(Of MemberCoreActivityRequestScanLog)(AddressOf Me.attach_MemberCoreActivityRequestScanLogs, AddressOf Me.detach_MemberCoreActivityRequestScanLogs)
        Me._MW_MemberCoreActivitySuppNazer1 = Nothing
        Me._MemberCore1 = Nothing
        Me._MemberCoreActivityRequest1 = Nothing
    End Sub
    
    ''' <summary>
    ''' The database assigns this identity value on insert, and AutoSync copies it back after the
    ''' insert. Until then a new record reads 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            ' Setting the same value raises no events, so the record is not marked as changed.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreActivityRequest", DbType:="Decimal(36,0)")>  _
    Public Property MemberCoreActivityRequest() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCoreActivityRequest
        End Get
        Set
            ' Nothing equals Nothing. A number and Nothing differ, so clearing the key counts as a
            ' change.
            If (Me._MemberCoreActivityRequest.Equals(value) = false) Then
                ' Once the request object is loaded or assigned, the raw key is locked and setting
                ' it throws. Change the link through MemberCoreActivityRequest1 instead, which
                ' keeps the key and the object in step.
                If Me._MemberCoreActivityRequest1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MemberCoreActivityRequest = value
                Me.SendPropertyChanged("MemberCoreActivityRequest")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set
            If (Me._MemberCore.Equals(value) = false) Then
                ' Same lock as the request key. Change the member through MemberCore1.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Holds at most 50 characters, and the setter does not check the length.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CandidateDateTime", DbType:="NVarChar(50)")>  _
    Public Property CandidateDateTime() As String
        Get
            Return Me._CandidateDateTime
        End Get
        Set
            ' Ordinal comparison. Nothing and an empty string count as different, so switching
            ' between them is a change.
            If (String.Equals(Me._CandidateDateTime, value) = false) Then
                Me.SendPropertyChanging
                Me._CandidateDateTime = value
                Me.SendPropertyChanged("CandidateDateTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EngCandidateDateTime", DbType:="DateTime")>  _
    Public Property EngCandidateDateTime() As System.Nullable(Of Date)
        Get
            Return Me._EngCandidateDateTime
        End Get
        Set
            If (Me._EngCandidateDateTime.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._EngCandidateDateTime = value
                Me.SendPropertyChanged("EngCandidateDateTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ScoreCandidate", DbType:="Float")>  _
    Public Property ScoreCandidate() As System.Nullable(Of Double)
        Get
            Return Me._ScoreCandidate
        End Get
        Set
            ' Double.Equals treats NaN as equal to NaN, so assigning NaN over NaN raises no
            ' events.
            If (Me._ScoreCandidate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ScoreCandidate = value
                Me.SendPropertyChanged("ScoreCandidate")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Holds at most 4000 characters, and the setter does not check the length.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ErrCandidate", DbType:="NVarChar(4000)")>  _
    Public Property ErrCandidate() As String
        Get
            Return Me._ErrCandidate
        End Get
        Set
            If (String.Equals(Me._ErrCandidate, value) = false) Then
                Me.SendPropertyChanging
                Me._ErrCandidate = value
                Me.SendPropertyChanged("ErrCandidate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CodeSms", DbType:="NVarChar(250)")>  _
    Public Property CodeSms() As String
        Get
            Return Me._CodeSms
        End Get
        Set
            If (String.Equals(Me._CodeSms, value) = false) Then
                Me.SendPropertyChanging
                Me._CodeSms = value
                Me.SendPropertyChanged("CodeSms")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExtraComment", DbType:="NVarChar(2500)")>  _
    Public Property ExtraComment() As String
        Get
            Return Me._ExtraComment
        End Get
        Set
            If (String.Equals(Me._ExtraComment, value) = false) Then
                Me.SendPropertyChanging
                Me._ExtraComment = value
                Me.SendPropertyChanged("ExtraComment")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NoneActive", DbType:="Int")>  _
    Public Property NoneActive() As System.Nullable(Of Integer)
        Get
            Return Me._NoneActive
        End Get
        Set
            If (Me._NoneActive.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._NoneActive = value
                Me.SendPropertyChanged("NoneActive")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EValue", DbType:="Float")>  _
    Public Property EValue() As System.Nullable(Of Double)
        Get
            Return Me._EValue
        End Get
        Set
            If (Me._EValue.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._EValue = value
                Me.SendPropertyChanged("EValue")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_MemberCoreActivitySuppNazer", DbType:="SmallInt")>  _
    Public Property MW_MemberCoreActivitySuppNazer() As System.Nullable(Of Short)
        Get
            Return Me._MW_MemberCoreActivitySuppNazer
        End Get
        Set
            If (Me._MW_MemberCoreActivitySuppNazer.Equals(value) = false) Then
                ' Same lock as the request key. Change the link through
                ' MW_MemberCoreActivitySuppNazer1.
                If Me._MW_MemberCoreActivitySuppNazer1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MW_MemberCoreActivitySuppNazer = value
                Me.SendPropertyChanged("MW_MemberCoreActivitySuppNazer")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IssuingDateForSupp", DbType:="NVarChar(250)")>  _
    Public Property IssuingDateForSupp() As String
        Get
            Return Me._IssuingDateForSupp
        End Get
        Set
            If (String.Equals(Me._IssuingDateForSupp, value) = false) Then
                Me.SendPropertyChanging
                Me._IssuingDateForSupp = value
                Me.SendPropertyChanged("IssuingDateForSupp")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Degree", DbType:="SmallInt")>  _
    Public Property Degree() As System.Nullable(Of Short)
        Get
            Return Me._Degree
        End Get
        Set
            If (Me._Degree.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Degree = value
                Me.SendPropertyChanged("Degree")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivityCandidate_MemberCoreActivityRequestScanLog", Storage:="_MemberCoreActivityRequestScanLogs", ThisKey:="ID", OtherKey:="MemberCoreActivityCandidate")> _
    Public Property MemberCoreActivityRequestScanLogs() As EntitySet(Of MemberCoreActivityRequestScanLog)
        Get
            Return Me._MemberCoreActivityRequestScanLogs
        End Get
        Set
            ' Assign replaces the whole contents. Every log removed or added passes through the
            ' detach or attach callback, so each log's own link is updated.
            Me._MemberCoreActivityRequestScanLogs.Assign(value)
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MW_MemberCoreActivitySuppNazer_MemberCoreActivityCandidate", Storage:="_MW_MemberCoreActivitySuppNazer1", ThisKey:="MW_MemberCoreActivitySuppNazer", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property MW_MemberCoreActivitySuppNazer1() As MW_MemberCoreActivitySuppNazer
        Get
            Return Me._MW_MemberCoreActivitySuppNazer1.Entity
        End Get
        Set
            Dim previousValue As MW_MemberCoreActivitySuppNazer = Me._MW_MemberCoreActivitySuppNazer1.Entity
            ' Also runs when the reference has never been loaded or assigned. A first assignment
            ' of Nothing still marks the reference as assigned and clears the key.
            If (((previousValue Is value)  _
                        = false)  _
                        OrElse (Me._MW_MemberCoreActivitySuppNazer1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    ' The reference is cleared before Remove. The detach callback on the other
                    ' side then sets this property to Nothing, which already matches, so the call
                    ' ends there instead of recursing.
                    Me._MW_MemberCoreActivitySuppNazer1.Entity = Nothing
                    previousValue.MemberCoreActivityCandidates.Remove(Me)
                End If
                ' Likewise, the new object is stored before Add. The attach callback assigns the
                ' same object again and does nothing.
                Me._MW_MemberCoreActivitySuppNazer1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MemberCoreActivityCandidates.Add(Me)
                    ' Writes the key field directly. The key property setter would throw here
                    ' because the reference now holds a value, and this also avoids a second pair
                    ' of events.
                    Me._MW_MemberCoreActivitySuppNazer = value.ID
                Else
                    ' With no supervisor object, the key becomes Nothing and is written as NULL on
                    ' submit.
                    Me._MW_MemberCoreActivitySuppNazer = CType(Nothing,Short?)
                End If
                Me.SendPropertyChanged("MW_MemberCoreActivitySuppNazer1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreActivityCandidate", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            ' Same order and guards as MW_MemberCoreActivitySuppNazer1. Clearing before Remove and
            ' storing before Add stop the two sides from calling each other endlessly.
            If (((previousValue Is value)  _
                        = false)  _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.MemberCoreActivityCandidates.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MemberCoreActivityCandidates.Add(Me)
                    ' Copies the member ID straight into the key field, bypassing the locked key
                    ' setter.
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = CType(Nothing,Decimal?)
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivityRequest_MemberCoreActivityCandidate", Storage:="_MemberCoreActivityRequest1", ThisKey:="MemberCoreActivityRequest", OtherKey:="ID", IsForeignKey:=true)> _
    Public Property MemberCoreActivityRequest1() As MemberCoreActivityRequest
        Get
            Return Me._MemberCoreActivityRequest1.Entity
        End Get
        Set
            Dim previousValue As MemberCoreActivityRequest = Me._MemberCoreActivityRequest1.Entity
            ' Same pattern for the request. Assigning Nothing clears both the object and the key.
            If (((previousValue Is value)  _
                        = false)  _
                        OrElse (Me._MemberCoreActivityRequest1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    Me._MemberCoreActivityRequest1.Entity = Nothing
                    previousValue.MemberCoreActivityCandidates.Remove(Me)
                End If
                Me._MemberCoreActivityRequest1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    value.MemberCoreActivityCandidates.Add(Me)
                    ' Copies the request ID into the key field. If the request is new, its ID is
                    ' still 0 until insert.
                    Me._MemberCoreActivityRequest = value.ID
                Else
                    Me._MemberCoreActivityRequest = CType(Nothing,Decimal?)
                End If
                Me.SendPropertyChanged("MemberCoreActivityRequest1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Overridable, so a subclass can add its own handling. This is raised before every mapped
    ''' field changes, so a tracker can save the old values first.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        ' Nothing is raised when no handler is attached, for example when the record is not
        ' tracked and not bound.
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Carries the property name, unlike the changing event. Association setters pass the reference
    ''' name, such as "MemberCore1", not the key name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' Runs when a log is added to this record's set. Setting the log's reference updates its key
    ''' to this ID and adds no duplicate, because this set already holds it.
    ''' </summary>
    Private Sub attach_MemberCoreActivityRequestScanLogs(ByVal entity As MemberCoreActivityRequestScanLog)
        Me.SendPropertyChanging
        entity.MemberCoreActivityCandidate1 = Me
    End Sub
    
    ''' <summary>
    ''' Runs when a log leaves the set. Clearing its reference sets its key to Nothing, so on submit
    ''' that log is saved with no candidate rather than deleted.
    ''' </summary>
    Private Sub detach_MemberCoreActivityRequestScanLogs(ByVal entity As MemberCoreActivityRequestScanLog)
        Me.SendPropertyChanging
        entity.MemberCoreActivityCandidate1 = Nothing
    End Sub
End Class
