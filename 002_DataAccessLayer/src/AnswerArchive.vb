' Maps one row of the Question.AnswerArchive table to a LINQ to SQL entity, with one property per
' column and change notifications that let a DataContext track edits. Each column setter compares
' the new value with the stored one, raises PropertyChanging before writing and PropertyChanged
' after, and raises nothing when the value is unchanged. The QuestionAnswers set and the
' MemberCore1 reference keep both ends of their relationships in step. Adding or removing children
' runs callbacks that set each child's back-reference. Assigning MemberCore1 moves this record
' between parents' AnswerArchives collections and copies the parent's ID into the MemberCore key.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="Question.AnswerArchive")>  _
Public Class AnswerArchive
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' One shared args object with an empty property name is reused for every PropertyChanging
    ''' event, so no allocation happens per change. Listeners learn only that something on this
    ''' object is about to change, not which property.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _AnswerArchiveID As Integer
    
    Private _ExamID As System.Nullable(Of Integer)
    
    ''' <summary>
    ''' Raw foreign-key value. MemberCore1 is its object form, and the setters below keep the two in
    ''' agreement.
    ''' </summary>
    Private _MemberCore As System.Nullable(Of Decimal)
    
    Private _Score As System.Nullable(Of Double)
    
    Private _NoAnswerCount As System.Nullable(Of Byte)
    
    Private _TrueAnswerCount As System.Nullable(Of Byte)
    
    Private _FalseAnswerCount As System.Nullable(Of Byte)
    
    Private _Passing As System.Nullable(Of Boolean)
    
    Private _CreateIP As String
    
    Private _FACreateDate As String
    
    Private _CreateDate As System.Nullable(Of Date)
    
    Private _CreateTime As System.Nullable(Of TimeSpan)
    
    Private _CreateUser As System.Nullable(Of Integer)
    
    Private _Delr As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Child rows whose AnswerArchiveID equals this record's key. The constructor builds it with
    ''' add and remove callbacks so that membership changes update each child.
    ''' </summary>
    Private _QuestionAnswers As EntitySet(Of QuestionAnswer)
    
    ''' <summary>
    ''' Holder for the parent object. Whether it has been loaded or assigned decides whether the
    ''' MemberCore key may still be set directly.
    ''' </summary>
    Private _MemberCore1 As EntityRef(Of MemberCore)
    
    ''' <summary>
    ''' Both association holders must exist before any property is used. The MemberCore setter, the
    ''' MemberCore1 accessors and QuestionAnswers read these fields without null checks.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me._QuestionAnswers = New EntitySet(Of QuestionAnswer)(AddressOf Me.attach_QuestionAnswers, AddressOf Me.detach_QuestionAnswers)
        Me._MemberCore1 = New EntityRef(Of MemberCore)
    End Sub
    
    ''' <summary>
    ''' Identity key. The database assigns it on insert, and AutoSync.OnInsert reads it back into
    ''' _AnswerArchiveID after the insert, so a new instance holds 0 until then.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_AnswerArchiveID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property AnswerArchiveID() As Integer
        Get
            Return Me._AnswerArchiveID
        End Get
        Set
            ' Plain comparison is enough because this column is not nullable.
            If ((Me._AnswerArchiveID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._AnswerArchiveID = value
                Me.SendPropertyChanged("AnswerArchiveID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ExamID", DbType:="Int")>  _
    Public Property ExamID() As System.Nullable(Of Integer)
        Get
            Return Me._ExamID
        End Get
        Set
            ' Nullable Equals treats two empty values as equal and an empty value against a number
            ' as different. For example, Nothing to 5 raises both events, while 5 to 5 raises
            ' none.
            If (Me._ExamID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._ExamID = value
                Me.SendPropertyChanged("ExamID")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Decimal(36,0) stores whole numbers only. The value has to match the ID of the MemberCore it
    ''' refers to.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set
            If (Me._MemberCore.Equals(value) = false) Then
                ' Once the reference has been loaded or assigned, the key can change only through
                ' MemberCore1. Changing it here would let the key and the referenced object
                ' disagree, so the setter throws instead.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Score", DbType:="Float")>  _
    Public Property Score() As System.Nullable(Of Double)
        Get
            Return Me._Score
        End Get
        Set
            If (Me._Score.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Score = value
                Me.SendPropertyChanged("Score")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' TinyInt maps to Byte, so each of the three answer counts ranges from 0 to 255.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NoAnswerCount", DbType:="TinyInt")>  _
    Public Property NoAnswerCount() As System.Nullable(Of Byte)
        Get
            Return Me._NoAnswerCount
        End Get
        Set
            If (Me._NoAnswerCount.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._NoAnswerCount = value
                Me.SendPropertyChanged("NoAnswerCount")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TrueAnswerCount", DbType:="TinyInt")>  _
    Public Property TrueAnswerCount() As System.Nullable(Of Byte)
        Get
            Return Me._TrueAnswerCount
        End Get
        Set
            If (Me._TrueAnswerCount.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._TrueAnswerCount = value
                Me.SendPropertyChanged("TrueAnswerCount")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FalseAnswerCount", DbType:="TinyInt")>  _
    Public Property FalseAnswerCount() As System.Nullable(Of Byte)
        Get
            Return Me._FalseAnswerCount
        End Get
        Set
            If (Me._FalseAnswerCount.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._FalseAnswerCount = value
                Me.SendPropertyChanged("FalseAnswerCount")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Passing", DbType:="Bit")>  _
    Public Property Passing() As System.Nullable(Of Boolean)
        Get
            Return Me._Passing
        End Get
        Set
            If (Me._Passing.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Passing = value
                Me.SendPropertyChanged("Passing")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateIP", DbType:="NVarChar(50)")>  _
    Public Property CreateIP() As String
        Get
            Return Me._CreateIP
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side, so replacing Nothing with
            ' Nothing raises no events.
            If (String.Equals(Me._CreateIP, value) = false) Then
                Me.SendPropertyChanging
                Me._CreateIP = value
                Me.SendPropertyChanged("CreateIP")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FACreateDate", DbType:="NVarChar(10)")>  _
    Public Property FACreateDate() As String
        Get
            Return Me._FACreateDate
        End Get
        Set
            If (String.Equals(Me._FACreateDate, value) = false) Then
                Me.SendPropertyChanging
                Me._FACreateDate = value
                Me.SendPropertyChanged("FACreateDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateDate", DbType:="Date")>  _
    Public Property CreateDate() As System.Nullable(Of Date)
        Get
            Return Me._CreateDate
        End Get
        Set
            If (Me._CreateDate.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._CreateDate = value
                Me.SendPropertyChanged("CreateDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateTime", DbType:="Time")>  _
    Public Property CreateTime() As System.Nullable(Of TimeSpan)
        Get
            Return Me._CreateTime
        End Get
        Set
            If (Me._CreateTime.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._CreateTime = value
                Me.SendPropertyChanged("CreateTime")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateUser", DbType:="Int")>  _
    Public Property CreateUser() As System.Nullable(Of Integer)
        Get
            Return Me._CreateUser
        End Get
        Set
            If (Me._CreateUser.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._CreateUser = value
                Me.SendPropertyChanged("CreateUser")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Delr", DbType:="Bit")>  _
    Public Property Delr() As System.Nullable(Of Boolean)
        Get
            Return Me._Delr
        End Get
        Set
            If (Me._Delr.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Delr = value
                Me.SendPropertyChanged("Delr")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Both keys name AnswerArchiveID, so this set holds the QuestionAnswer rows whose
    ''' AnswerArchiveID equals this record's key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="AnswerArchive_QuestionAnswer", Storage:="_QuestionAnswers", ThisKey:="AnswerArchiveID", OtherKey:="AnswerArchiveID")>  _
    Public Property QuestionAnswers() As EntitySet(Of QuestionAnswer)
        Get
            Return Me._QuestionAnswers
        End Get
        Set
            ' Assign refills the existing set instead of replacing the field, so the callbacks
            ' wired in the constructor stay attached.
            Me._QuestionAnswers.Assign(value)
        End Set
    End Property
    
    ''' <summary>
    ''' Foreign-key side of the link. This record's MemberCore column matches the parent's ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_AnswerArchive", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=true)>  _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            ' The OrElse lets an assignment go through even when the value equals the current one,
            ' provided nothing has been loaded or assigned yet. For example, setting Nothing on a
            ' fresh instance still marks the reference as assigned.
            If ((Object.Equals(previousValue, value) = false)  _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = false)) Then
                Me.SendPropertyChanging
                If ((previousValue Is Nothing)  _
                            = false) Then
                    ' The reference is cleared before removal from the old parent's collection. If
                    ' that removal calls back into this setter, previousValue and Entity are then
                    ' both Nothing with a value already assigned, so the nested call does nothing.
                    Me._MemberCore1.Entity = Nothing
                    previousValue.AnswerArchives.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If ((value Is Nothing)  _
                            = false) Then
                    ' The key is written to the field directly rather than through the MemberCore
                    ' setter, which would throw because the reference is now assigned. For
                    ' example, a parent with ID 42 leaves _MemberCore at 42.
                    value.AnswerArchives.Add(Me)
                    Me._MemberCore = value.ID
                Else
                    ' Clearing the parent also clears the key, so the column is written as NULL.
                    Me._MemberCore = Nothing
                End If
                ' Only MemberCore1 is announced. The key field changed without a PropertyChanged
                ' event for MemberCore.
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property
    
    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' PropertyChangingEvent is the backing field Visual Basic creates for the event. It is Nothing
    ''' when nobody has subscribed, and then nothing is raised.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' Unlike the changing notice, this creates a fresh args object on each call because it carries
    ''' the property name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    ''' <summary>
    ''' The set calls this when a child is added. The record announces a change, then points the
    ''' child's AnswerArchive at itself, so adding to the set links both sides.
    ''' </summary>
    Private Sub attach_QuestionAnswers(ByVal entity As QuestionAnswer)
        Me.SendPropertyChanging
        entity.AnswerArchive = Me
    End Sub
    
    ''' <summary>
    ''' The set calls this when a child is removed. It clears the child's AnswerArchive
    ''' back-reference.
    ''' </summary>
    Private Sub detach_QuestionAnswers(ByVal entity As QuestionAnswer)
        Me.SendPropertyChanging
        entity.AnswerArchive = Nothing
    End Sub
End Class
