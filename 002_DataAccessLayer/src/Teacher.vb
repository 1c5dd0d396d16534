' Maps rows of the Education.Teacher table for LINQ to SQL as a flat record with no links to other
' tables. Every setter compares the incoming value with the stored one. Only on a difference does
' it raise PropertyChanging, write the field and then raise PropertyChanged with the property's
' name. The ColumnAttribute on each property ties it to its field and SQL type. Length limits such
' as NVarChar(11) are not checked in the setters and are left to the database when changes are
' saved.
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Global.System.Data.Linq.Mapping.TableAttribute(Name:="Education.Teacher")> _
Public Class Teacher
    Implements INotifyPropertyChanging, INotifyPropertyChanged


    ''' <summary>
    ''' Shared by every PropertyChanging call: its empty property name avoids creating a new
    ''' argument per change, and listeners cannot tell which property is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = _
            New PropertyChangingEventArgs(String.Empty)

    Private _TeacherID As Short

    Private _FirstName As String

    Private _LastName As String

    Private _NationalCode As String

    Private _Mobile As String

    Private _Email As String

    Private _UserName As String

    Private _PassWord As String

    Private _Description As String

    Private _FACreateDate As String

    Private _CreateDate As Global.System.Nullable(Of Date)

    Private _CreateTime As Global.System.Nullable(Of Global.System.TimeSpan)

    Private _CreateUser As Global.System.Nullable(Of Integer)

    Private _Delr As Global.System.Nullable(Of Boolean)

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' SmallInt identity: the database assigns the key on insert and AutoSync copies it back,
    ''' within -32768 to 32767. Setting it to the same value raises nothing.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TeacherID", AutoSync:=AutoSync.OnInsert, DbType:="SmallInt NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property TeacherID() As Short
        Get
            Return Me._TeacherID
        End Get
        Set(value As Short)
            If ((Me._TeacherID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._TeacherID = value
                Me.SendPropertyChanged("TeacherID")
            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FirstName", DbType:="NVarChar(50)")> _
    Public Property FirstName() As String
        Get
            Return Me._FirstName
        End Get
        Set(value As String)
            ' String.Equals is ordinal, case-sensitive and handles Nothing, so Nothing to "" or
            ' "Ab" to "ab" raise both events, while an identical string raises none. The other
            ' text setters below follow the same rule.
            If (String.Equals(Me._FirstName, value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._FirstName = value
                Me.SendPropertyChanged("FirstName")
            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LastName", DbType:="NVarChar(50)")> _
    Public Property LastName() As String
        Get
            Return Me._LastName
        End Get
        Set(value As String)
            If (String.Equals(Me._LastName, value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._LastName = value
                Me.SendPropertyChanged("LastName")
            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NationalCode", DbType:="NVarChar(50)")> _
    Public Property NationalCode() As String
        Get
            Return Me._NationalCode
        End Get
        Set(value As String)
            If (String.Equals(Me._NationalCode, value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._NationalCode = value
                Me.SendPropertyChanged("NationalCode")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Only 11 characters fit the column; a longer value is accepted here and fails only when
    ''' saved.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Mobile", DbType:="NVarChar(11)")> _
    Public Property Mobile() As String
        Get
            Return Me._Mobile
        End Get
        Set(value As String)
            If (String.Equals(Me._Mobile, value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._Mobile = value
                Me.SendPropertyChanged("Mobile")
            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Email", DbType:="NVarChar(100)")> _
    Public Property Email() As String
        Get
            Return Me._Email
        End Get
        Set(value As String)
            If (String.Equals(Me._Email, value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._Email = value
                Me.SendPropertyChanged("Email")
            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserName", DbType:="NVarChar(50)")> _
    Public Property UserName() As String
        Get
            Return Me._UserName
        End Get
        Set(value As String)
            If (String.Equals(Me._UserName, value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._UserName = value
                Me.SendPropertyChanged("UserName")
            End If

        End Set

    End Property

    ''' <summary>
    ''' The setter stores the value exactly as passed, with no transformation; the column allows up
    ''' to 512 characters.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PassWord", DbType:="NVarChar(512)")> _
    Public Property PassWord() As String
        Get
            Return Me._PassWord
        End Get
        Set(value As String)
            If (String.Equals(Me._PassWord, value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._PassWord = value
                Me.SendPropertyChanged("PassWord")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Description allows up to 1500 characters in the database; the setter puts no limit on it.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(1500)")> _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(value As String)
            If (String.Equals(Me._Description, value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Text of at most 10 characters, kept separate from CreateDate; nothing in this class keeps
    ''' the two in agreement.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FACreateDate", DbType:="NVarChar(10)")> _
    Public Property FACreateDate() As String
        Get
            Return Me._FACreateDate
        End Get
        Set(value As String)
            If (String.Equals(Me._FACreateDate, value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._FACreateDate = value
                Me.SendPropertyChanged("FACreateDate")
            End If

        End Set

    End Property

    ''' <summary>
    ''' The SQL Date type holds no time of day, so any time part is not kept when stored; the time
    ''' of creation goes in CreateTime.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateDate", DbType:="Date")> _
    Public Property CreateDate() As Global.System.Nullable(Of Date)
        Get
            Return Me._CreateDate
        End Get
        Set(value As Global.System.Nullable(Of Date))
            ' Nullable equality: Nothing equals Nothing, while Nothing against any date is a
            ' change. The same rule applies to CreateTime, CreateUser and Delr.
            If (Me._CreateDate.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CreateDate = value
                Me.SendPropertyChanged("CreateDate")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Maps to SQL Time, so the TimeSpan should lie within a single day.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateTime", DbType:="Time")> _
    Public Property CreateTime() As Global.System.Nullable(Of Global.System.TimeSpan)
        Get
            Return Me._CreateTime
        End Get
        Set(value As Global.System.Nullable(Of Global.System.TimeSpan))
            If (Me._CreateTime.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CreateTime = value
                Me.SendPropertyChanged("CreateTime")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Nullable Integer: Nothing is stored as NULL, which is distinct from 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreateUser", DbType:="Int")> _
    Public Property CreateUser() As Global.System.Nullable(Of Integer)
        Get
            Return Me._CreateUser
        End Get
        Set(value As Global.System.Nullable(Of Integer))
            If (Me._CreateUser.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._CreateUser = value
                Me.SendPropertyChanged("CreateUser")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Nullable Bit with three states: True, False and Nothing. Changing False to Nothing still
    ''' raises both events.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Delr", DbType:="Bit")> _
    Public Property Delr() As Global.System.Nullable(Of Boolean)
        Get
            Return Me._Delr
        End Get
        Set(value As Global.System.Nullable(Of Boolean))
            If (Me._Delr.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Delr = value
                Me.SendPropertyChanged("Delr")
            End If

        End Set

    End Property

    ''' <summary>
    ''' Raises only when a handler is subscribed. Setters call it before writing the field, so a
    ''' listener still reads the old value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Builds a new argument carrying the property's name on each call, after the field already
    ''' holds the new value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing) _
                    = True) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub

End Class
