' Maps one row of Education.ExamAnswerTemp for LINQ to SQL: an answer string with its start time,
' its creation details and two foreign keys. ExamID links the row to an Exam, and MemberCore links
' it to a MemberCore row through MemberCore.ID; each key is paired with an EntityRef exposed as
' the Exam or MemberCore1 navigation property. Scalar setters raise PropertyChanging and
' PropertyChanged around each real change so a DataContext can track it. The navigation setters
' keep the key, the reference and the parent's ExamAnswerTemps collection in step, and the Exam
' class's collection callbacks call back into the Exam setter here.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="Education.ExamAnswerTemp")> _
Public Class ExamAnswerTemp
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Fields"

    ''' <summary>
    ''' One instance is shared by every PropertyChanging raise, since the property name reported
    ''' there is always empty.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ExamAnswerTempID As Integer
    Private _ExamID As Nullable(Of Integer)
    ''' <summary>
    ''' This is the key that matches MemberCore.ID; the related object itself is held separately in
    ''' _MemberCore1.
    ''' </summary>
    Private _MemberCore As Nullable(Of Decimal)
    Private _StartTime As Nullable(Of TimeSpan)
    Private _Answer As String
    Private _CreateIP As String
    Private _FACreateDate As String
    Private _CreateDate As Nullable(Of Date)
    Private _CreateTime As Nullable(Of TimeSpan)
    Private _CreateUser As Nullable(Of Integer)
    Private _Delr As Nullable(Of Boolean)
    Private _Exam As EntityRef(Of Exam)
    Private _MemberCore1 As EntityRef(Of MemberCore)

#End Region

    Public Sub New()
        MyBase.New()
        ' Both references start empty, with no loaded or assigned value, so ExamID and MemberCore
        ' stay directly settable until a reference is loaded or assigned.
        Me._Exam = CType(Nothing, EntityRef(Of Exam))
        Me._MemberCore1 = CType(Nothing, EntityRef(Of MemberCore))
    End Sub

#Region "Properties"

    ''' <summary>
    ''' The database generates this value on insert and AutoSync.OnInsert copies it back, so a new
    ''' row reads 0 until it is submitted.
    ''' </summary>
    <Column(Storage:="_ExamAnswerTempID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ExamAnswerTempID() As Integer
        Get
            Return Me._ExamAnswerTempID
        End Get
        Set(ByVal value As Integer)
            If (Me._ExamAnswerTempID <> value) Then
                Me.SendPropertyChanging()
                Me._ExamAnswerTempID = value
                Me.SendPropertyChanged("ExamAnswerTempID")
            End If
        End Set
    End Property

    <Column(Storage:="_ExamID", DbType:="Int")> _
    Public Property ExamID() As Nullable(Of Integer)
        Get
            Return Me._ExamID
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._ExamID.Equals(value) = False) Then
                ' Once the Exam reference is loaded or assigned, ExamID can only change through
                ' the Exam property, and this throws ForeignKeyReferenceAlreadyHasValueException
                ' instead.
                If Me._Exam.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._ExamID = value
                Me.SendPropertyChanged("ExamID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Decimal(36,0) holds whole numbers only, and the column is typed as Nullable Decimal to match
    ''' MemberCore.ID.
    ''' </summary>
    <Column(Storage:="_MemberCore", DbType:="Decimal(36,0)")> _
    Public Property MemberCore() As Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._MemberCore.Equals(value) = False) Then
                ' The same guard applies here: after MemberCore1 is loaded or assigned, the key
                ' can only change through MemberCore1.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    <Column(Storage:="_StartTime", DbType:="Time")> _
    Public Property StartTime() As Nullable(Of TimeSpan)
        Get
            Return Me._StartTime
        End Get
        Set(ByVal value As Nullable(Of TimeSpan))
            If (Me._StartTime.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._StartTime = value
                Me.SendPropertyChanged("StartTime")
            End If
        End Set
    End Property

    <Column(Storage:="_Answer", DbType:="NVarChar(500)")> _
    Public Property Answer() As String
        Get
            Return Me._Answer
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Answer, value) = False) Then
                Me.SendPropertyChanging()
                Me._Answer = value
                Me.SendPropertyChanged("Answer")
            End If
        End Set
    End Property

    ''' <summary>
    ''' CreateIP is stored as given; the setter does not check its format or the NVarChar(50)
    ''' length.
    ''' </summary>
    <Column(Storage:="_CreateIP", DbType:="NVarChar(50)")> _
    Public Property CreateIP() As String
        Get
            Return Me._CreateIP
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._CreateIP, value) = False) Then
                Me.SendPropertyChanging()
                Me._CreateIP = value
                Me.SendPropertyChanged("CreateIP")
            End If
        End Set
    End Property

    <Column(Storage:="_FACreateDate", DbType:="NVarChar(10)")> _
    Public Property FACreateDate() As String
        Get
            Return Me._FACreateDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FACreateDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._FACreateDate = value
                Me.SendPropertyChanged("FACreateDate")
            End If
        End Set
    End Property

    <Column(Storage:="_CreateDate", DbType:="Date")> _
    Public Property CreateDate() As Nullable(Of Date)
        Get
            Return Me._CreateDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            If (Me._CreateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CreateDate = value
                Me.SendPropertyChanged("CreateDate")
            End If
        End Set
    End Property

    <Column(Storage:="_CreateTime", DbType:="Time")> _
    Public Property CreateTime() As Nullable(Of TimeSpan)
        Get
            Return Me._CreateTime
        End Get
        Set(ByVal value As Nullable(Of TimeSpan))
            If (Me._CreateTime.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CreateTime = value
                Me.SendPropertyChanged("CreateTime")
            End If
        End Set
    End Property

    <Column(Storage:="_CreateUser", DbType:="Int")> _
    Public Property CreateUser() As Nullable(Of Integer)
        Get
            Return Me._CreateUser
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._CreateUser.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CreateUser = value
                Me.SendPropertyChanged("CreateUser")
            End If
        End Set
    End Property

    <Column(Storage:="_Delr", DbType:="Bit")> _
    Public Property Delr() As Nullable(Of Boolean)
        Get
            Return Me._Delr
        End Get
        Set(ByVal value As Nullable(Of Boolean))
            If (Me._Delr.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Delr = value
                Me.SendPropertyChanged("Delr")
            End If
        End Set
    End Property

#End Region

#Region "Navigation Properties"

    ''' <summary>
    ''' This is the other end of the Exam_ExamAnswerTemp association, and IsForeignKey marks ExamID
    ''' here as the key that points at Exam.ExamID.
    ''' </summary>
    <Association(Name:="Exam_ExamAnswerTemp", Storage:="_Exam", ThisKey:="ExamID", OtherKey:="ExamID", IsForeignKey:=True)> _
    Public Property Exam() As Exam
        Get
            Return Me._Exam.Entity
        End Get
        Set(ByVal value As Exam)
            ' Trace of moving this row from exam B to exam A. First the reference is cleared. Then
            ' B.ExamAnswerTemps.Remove runs B's detach callback, which sets Exam to Nothing here
            ' and returns at once because it already matches. Next the reference becomes A, and
            ' A.ExamAnswerTemps.Add runs A's attach callback, which sets Exam to A and again
            ' returns unchanged. Finally ExamID is copied from A.
            Dim previousValue As Exam = Me._Exam.Entity
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._Exam.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._Exam.Entity = Nothing
                    previousValue.ExamAnswerTemps.Remove(Me)
                End If
                Me._Exam.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ExamAnswerTemps.Add(Me)
                    ' The field is written directly because the ExamID setter would throw now that
                    ' the reference is assigned. A new value of Nothing leaves ExamID empty.
                    Me._ExamID = value.ExamID
                Else
                    Me._ExamID = New Nullable(Of Integer)()
                End If
                Me.SendPropertyChanged("Exam")
            End If
        End Set
    End Property

    ''' <summary>
    ''' ThisKey pairs this row's MemberCore column with ID on the MemberCore entity. The navigation
    ''' property is named MemberCore1, separate from the MemberCore key column.
    ''' </summary>
    <Association(Name:="MemberCore_ExamAnswerTemp", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(ByVal value As MemberCore)
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                ' The order matches the Exam setter: clear the reference, remove the row from the
                ' old parent's ExamAnswerTemps, store the new parent, add the row, then copy ID
                ' into MemberCore. Any callback from either collection therefore finds the
                ' reference already matching.
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.ExamAnswerTemps.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.ExamAnswerTemps.Add(Me)
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = New Nullable(Of Decimal)()
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property

#End Region

#Region "Change Notification"

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raising is skipped when there are no subscribers. An Exam's attach and detach callbacks mark
    ''' that Exam as changing before they set this row's Exam, which then raises its own changing
    ''' event here.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

#End Region

End Class
