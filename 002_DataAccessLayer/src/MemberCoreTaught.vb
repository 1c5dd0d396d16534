' Maps each row of dbo.MemberCoreTaught to an object for LINQ to SQL: a record tied to one
' MemberCore row, holding OrganName, Description, text columns for start and final dates, and
' creator/modifier columns. The MemberCore key is kept both as a nullable decimal column and as an
' EntityRef. MemberCore1's setter keeps these two in step and keeps the related object's
' MemberCoreTaughts collection current. Every setter compares old and new values first and, only
' on a real change, raises PropertyChanging, writes the field, then raises PropertyChanged.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreTaught")>
Public Class MemberCoreTaught
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private _ID As Decimal

    Private _MemberCore As Nullable(Of Decimal)

    Private _OrganName As String

    Private _Description As String

    ''' <summary>
    ''' Dates are held as plain text, so this class does no parsing or format checking; length
    ''' limits are left to the database column.
    ''' </summary>
    Private _StartDate As String

    Private _FinalDate As String

    Private _CreatedDate As String

    Private _Modifier As Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As Nullable(Of Integer)

    ''' <summary>
    ''' Reference to the related MemberCore; its HasLoadedOrAssignedValue flag decides whether the
    ''' raw MemberCore key may still be set directly.
    ''' </summary>
    Private _MemberCore1 As EntityRef(Of MemberCore)

    Public Sub New()
        Me._MemberCore1 = New EntityRef(Of MemberCore)()
    End Sub

    ''' <summary>
    ''' Identity key generated by the database; AutoSync.OnInsert copies the new value into _ID
    ''' after insert without going through this setter.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' The (Me._ID = value) = False form is just a not-equal test, so assigning the same
            ' value raises no events.
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>
    Public Property MemberCore() As Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            ' Nullable Equals treats two Nothing values as equal and Nothing versus a value such
            ' as 7 as different, so clearing the key counts as a change.
            If (Me._MemberCore.Equals(value) = False) Then
                ' Throws once MemberCore1 is loaded or assigned; from then on the key must be
                ' changed through MemberCore1 so the two cannot disagree.
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OrganName", DbType:="NVarChar(250)")>
    Public Property OrganName() As String
        Get
            Return Me._OrganName
        End Get
        Set(ByVal value As String)
            ' The shared String.Equals accepts Nothing on either side and compares ordinally, so
            ' changing only letter case, such as abc to ABC, still counts as a change.
            If (String.Equals(Me._OrganName, value) = False) Then
                Me.SendPropertyChanging()
                Me._OrganName = value
                Me.SendPropertyChanged("OrganName")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_StartDate", DbType:="NVarChar(50)")>
    Public Property StartDate() As String
        Get
            Return Me._StartDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._StartDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._StartDate = value
                Me.SendPropertyChanged("StartDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FinalDate", DbType:="NVarChar(50)")>
    Public Property FinalDate() As String
        Get
            Return Me._FinalDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._FinalDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._FinalDate = value
                Me.SendPropertyChanged("FinalDate")
            End If
        End Set
    End Property

    ''' <summary>
    ''' NChar(10) is fixed length: SQL Server pads shorter values with spaces, so a value read back
    ''' can be longer than the one written and will not compare equal to it here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._CreatedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>
    Public Property Modifier() As Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(ByVal value As Nullable(Of Integer))
            ' Nothing and a number compare unequal, so clearing Modifier raises both events.
            If (Me._Modifier.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The same fixed-length padding applies here as to CreatedDate.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._ModifiedDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>
    Public Property Creator() As Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set(ByVal value As Nullable(Of Integer))
            If (Me._Creator.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreTaught", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(ByVal value As MemberCore)
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            ' Runs when the object differs or the reference was never loaded or assigned; for
            ' example, assigning Nothing on a new entity still runs, marks the reference assigned
            ' and sets _MemberCore to Nothing.
            If (Not (Object.Equals(previousValue, value)) OrElse (Not Me._MemberCore1.HasLoadedOrAssignedValue)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before Remove, so any call back into this setter
                    ' with Nothing finds previousValue already Nothing and stops there.
                    Me._MemberCore1.Entity = Nothing
                    previousValue.MemberCoreTaughts.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreTaughts.Add(Me)
                    ' Writes the key field directly, bypassing the MemberCore setter, which would
                    ' throw now that the reference holds a value; a MemberCore with ID 12 sets
                    ' _MemberCore to 12.
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = Nothing
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property

#Region "INotifyPropertyChanging Members"

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised before a field changes; checking PropertyChangingEvent skips raising when no handler
    ''' is attached.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    ''' <summary>
    ''' One instance is shared by all MemberCoreTaught objects, since the argument carries no
    ''' per-change data.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
#End Region

#Region "INotifyPropertyChanged Members"

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raised after the field is written, carrying the changed property's name so listeners can
    ''' refresh just that value.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub
#End Region

End Class
