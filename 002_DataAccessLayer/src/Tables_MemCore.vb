' Maps two tables for LINQ to SQL. OwnMemberFavourit is a standalone row with no relationships,
' and PayOnlineMemberCoreActivity holds a required key to a MemberCoreActivitySanad row along with
' a reference to that row. Both classes use the same setter order: skip unchanged values, raise
' PropertyChanging, store the field, then raise PropertyChanged with the property name, so a
' tracking DataContext sees each edit with its original value. In PayOnlineMemberCoreActivity, the
' key field and the reference are kept in step. Assigning the reference rewrites the key and moves
' the row between parents' PayOnlineMemberCoreActivities collections, while a direct key change is
' refused once the reference is set.
Option Strict On
Option Explicit On
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


''' <summary>
''' A plain entity with no association or EntityRef, so its constructor has nothing to set up.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.OwnMemberFavourit")>
Public Class OwnMemberFavourit
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' Generated by the database on insert. It reads 0 on a new instance until SubmitChanges copies
    ''' the identity back because of AutoSync.OnInsert.
    ''' </summary>
    Private _ID As Decimal

    Private _Description As String

    Private _Modifier As Integer?

    Private _ModifiedDate As String

    Private _Creator As Integer?

    Private _CreatedDate As String

    Private _TSQLCondition As String

#Region "CsCodeGen.SimpleProperty"
    ''' <summary>
    ''' IsDbGenerated tells LINQ to SQL to leave this column out of its INSERT statement and to read
    ''' the value back afterwards.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' Decimal comparison with <> means assigning the current value raises no events and
            ' does not mark the row as modified.
            If (Me._ID <> value) Then
                ' The changing notification must come before the assignment, or a tracking
                ' DataContext would record the new value as the original.
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
#End Region

#Region "CsCodeGen.SimpleProperty"
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set(ByVal value As String)
            ' String.Equals with two arguments is ordinal and accepts Nothing on either side, so
            ' Nothing over Nothing is a no-op while Nothing over an empty string counts as a
            ' change.
            If (String.Equals(Me._Description, value) = False) Then
                Me.SendPropertyChanging()
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
#End Region

#Region "CsCodeGen.SimpleProperty"
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>
    Public Property Modifier() As Integer?
        Get
            Return Me._Modifier
        End Get
        Set(ByVal value As Integer?)
            ' Nullable Equals compares both HasValue and the value, so 5 over 5 and Nothing over
            ' Nothing are skipped, but Nothing over 0 is a change.
            If (Me._Modifier.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property
#End Region

#Region "CsCodeGen.SimpleProperty"
    ''' <summary>
    ''' NChar(10) pads stored text to 10 characters, so a value written unpadded and read back
    ''' padded will compare as different on the next assignment.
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
#End Region

#Region "CsCodeGen.SimpleProperty"
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>
    Public Property Creator() As Integer?
        Get
            Return Me._Creator
        End Get
        Set(ByVal value As Integer?)
            If (Me._Creator.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property
#End Region

#Region "CsCodeGen.SimpleProperty"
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
#End Region

#Region "CsCodeGen.SimpleProperty"
    ''' <summary>
    ''' Stored as NVarChar(250), so text longer than 250 characters is rejected or cut short by the
    ''' database on submit, not by this setter.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TSQLCondition", DbType:="NVarChar(250)")>
    Public Property TSQLCondition() As String
        Get
            Return Me._TSQLCondition
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._TSQLCondition, value) = False) Then
                Me.SendPropertyChanging()
                Me._TSQLCondition = value
                Me.SendPropertyChanged("TSQLCondition")
            End If
        End Set
    End Property
#End Region

    Public Sub New()
        MyBase.New()
    End Sub

#Region "INotifyPropertyChanging"
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
#End Region

#Region "INotifyPropertyChanged"
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
#End Region

#Region "NotifyChanging(propertyName)"
    Protected Overridable Sub SendPropertyChanging()
        ' PropertyChangingEvent is the hidden delegate field behind the event, and it is Nothing
        ' while no handler is attached.
        If (PropertyChangingEvent Is Nothing) = False Then
            ' The notification does not name the property, so one shared arguments object serves
            ' every setter.
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
#End Region
#Region "NotifyChanged(propertyName)"
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        ' A new arguments object is built for each change, because each one carries a property
        ' name.
        If (PropertyChangedEvent Is Nothing) = False Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
#End Region

    ''' <summary>
    ''' This field is created once for the type and never changed, so sharing it between instances
    ''' and threads holds no per-row state.
    ''' </summary>
    Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)
End Class

''' <summary>
''' Unlike OwnMemberFavourit, this entity holds a non-nullable foreign key plus an EntityRef to the
''' same parent row, and these two must agree.
''' </summary>
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.PayOnlineMemberCoreActivity")>
Public Class PayOnlineMemberCoreActivity
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private _ID As Decimal

    ''' <summary>
    ''' The key to the parent row. It is non-nullable, so a new instance holds 0 until a key or a
    ''' parent entity is assigned.
    ''' </summary>
    Private _MemberCoreActivitySanad As Decimal

    Private _PayDate As String

    Private _PayTime As String

    Private _PayValue As Integer?

    Private _TokenValue As String

    Private _OrderID As String

    Private _status As String

    Private _RRN As String

    Private _cardNumberHashed As String

    ''' <summary>
    ''' Holds the parent row. Its ID is mirrored in _MemberCoreActivitySanad whenever a parent is
    ''' assigned through MemberCoreActivitySanad1.
    ''' </summary>
    Private _MemberCoreActivitySanad1 As EntityRef(Of MemberCoreActivitySanad)

#Region "CsCodeGen.SimpleProperty"
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            If (Me._ID <> value) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
#End Region

#Region "CsCodeGen.SimpleProperty"
    ''' <summary>
    ''' The column is NOT NULL, so the row cannot be saved without a key value being set.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreActivitySanad", DbType:="Decimal(36,0) NOT NULL")>
    Public Property MemberCoreActivitySanad() As Decimal
        Get
            Return Me._MemberCoreActivitySanad
        End Get
        Set(ByVal value As Decimal)
            If (Me._MemberCoreActivitySanad <> value) Then
                ' Once the parent reference is loaded or assigned, the key is locked, and changes
                ' must go through MemberCoreActivitySanad1 so the key and the entity cannot
                ' disagree.
                If Me._MemberCoreActivitySanad1.HasLoadedOrAssignedValue Then Throw New ForeignKeyReferenceAlreadyHasValueException
                Me.SendPropertyChanging()
                Me._MemberCoreActivitySanad = value
                Me.SendPropertyChanged("MemberCoreActivitySanad")
            End If
        End Set
    End Property
#End Region

#Region "CsCodeGen.SimpleProperty"
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PayDate", DbType:="NVarChar(50)")>
    Public Property PayDate() As String
        Get
            Return Me._PayDate
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._PayDate, value) = False) Then
                Me.SendPropertyChanging()
                Me._PayDate = value
                Me.SendPropertyChanged("PayDate")
            End If
        End Set
    End Property
#End Region

#Region "CsCodeGen.SimpleProperty"
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PayTime", DbType:="NVarChar(50)")>
    Public Property PayTime() As String
        Get
            Return Me._PayTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._PayTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._PayTime = value
                Me.SendPropertyChanged("PayTime")
            End If
        End Set
    End Property
#End Region

#Region "CsCodeGen.SimpleProperty"
    ''' <summary>
    ''' A nullable Int column, so Nothing here is saved as NULL, not as 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PayValue", DbType:="Int")>
    Public Property PayValue() As Integer?
        Get
            Return Me._PayValue
        End Get
        Set(ByVal value As Integer?)
            If (Me._PayValue.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._PayValue = value
                Me.SendPropertyChanged("PayValue")
            End If
        End Set
    End Property
#End Region

#Region "CsCodeGen.SimpleProperty"
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TokenValue", DbType:="NVarChar(250)")>
    Public Property TokenValue() As String
        Get
            Return Me._TokenValue
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._TokenValue, value) = False) Then
                Me.SendPropertyChanging()
                Me._TokenValue = value
                Me.SendPropertyChanged("TokenValue")
            End If
        End Set
    End Property
#End Region

#Region "CsCodeGen.SimpleProperty"
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OrderID", DbType:="NVarChar(250)")>
    Public Property OrderID() As String
        Get
            Return Me._OrderID
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._OrderID, value) = False) Then
                Me.SendPropertyChanging()
                Me._OrderID = value
                Me.SendPropertyChanged("OrderID")
            End If
        End Set
    End Property
#End Region

#Region "CsCodeGen.SimpleProperty"
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_status", DbType:="NVarChar(250)")>
    Public Property status() As String
        Get
            Return Me._status
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._status, value) = False) Then
                Me.SendPropertyChanging()
                Me._status = value
                Me.SendPropertyChanged("status")
            End If
        End Set
    End Property
#End Region

#Region "CsCodeGen.SimpleProperty"
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RRN", DbType:="NVarChar(250)")>
    Public Property RRN() As String
        Get
            Return Me._RRN
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._RRN, value) = False) Then
                Me.SendPropertyChanging()
                Me._RRN = value
                Me.SendPropertyChanged("RRN")
            End If
        End Set
    End Property
#End Region

#Region "CsCodeGen.SimpleProperty"
    ''' <summary>
    ''' Up to 500 characters are stored as given. The setter does no transformation on the text.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_cardNumberHashed", DbType:="NVarChar(500)")>
    Public Property cardNumberHashed() As String
        Get
            Return Me._cardNumberHashed
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._cardNumberHashed, value) = False) Then
                Me.SendPropertyChanging()
                Me._cardNumberHashed = value
                Me.SendPropertyChanged("cardNumberHashed")
            End If
        End Set
    End Property
#End Region


#Region "CsCodeGen.SimpleProperty"
    ''' <summary>
    ''' ThisKey MemberCoreActivitySanad is matched to OtherKey ID on the parent, and IsForeignKey
    ''' marks this class as the side that holds the key.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreActivitySanad_PayOnlineMemberCoreActivity", Storage:="_MemberCoreActivitySanad1", ThisKey:="MemberCoreActivitySanad", OtherKey:="ID", IsForeignKey:=True)>
    Public Property MemberCoreActivitySanad1() As MemberCoreActivitySanad
        Get
            Return Me._MemberCoreActivitySanad1.Entity
        End Get
        Set(ByVal value As MemberCoreActivitySanad)
            Dim previousValue As MemberCoreActivitySanad = Me._MemberCoreActivitySanad1.Entity
            ' The body runs when the parent changes, or when the reference has never been loaded
            ' or assigned, so the first assignment always takes effect even if it repeats the
            ' current value.
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MemberCoreActivitySanad1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    ' The reference is cleared before Remove. If Remove calls back into this
                    ' setter with Nothing, the setter finds Nothing stored and the reference
                    ' already assigned, so it changes nothing further.
                    Me._MemberCoreActivitySanad1.Entity = Nothing
                    previousValue.PayOnlineMemberCoreActivities.Remove(Me)
                End If
                ' From here on HasLoadedOrAssignedValue is true, and the MemberCoreActivitySanad
                ' setter will throw on any direct key change.
                Me._MemberCoreActivitySanad1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.PayOnlineMemberCoreActivities.Add(Me)
                    ' The key is written to the field directly, so the key setter's check is not
                    ' triggered. For example, assigning a parent with ID 12 adds this row to that
                    ' parent's collection, sets the key to 12, and raises only the
                    ' MemberCoreActivitySanad1 notification.
                    Me._MemberCoreActivitySanad = value.ID
                Else
                    ' Assigning Nothing to a Decimal field stores 0, so a detached row keeps a key
                    ' of 0 in a NOT NULL column.
                    Me._MemberCoreActivitySanad = Nothing
                End If
                Me.SendPropertyChanged("MemberCoreActivitySanad1")
            End If
        End Set
    End Property
#End Region

    Public Sub New()
        MyBase.New()
        ' The EntityRef must be created here, because the key setter reads its
        ' HasLoadedOrAssignedValue and the reference getter reads its Entity.
        Me._MemberCoreActivitySanad1 = New EntityRef(Of MemberCoreActivitySanad)()
    End Sub

#Region "INotifyPropertyChanging"
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
#End Region

#Region "INotifyPropertyChanged"
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
#End Region

#Region "NotifyChanging(propertyName)"
    Protected Overridable Sub SendPropertyChanging()
        If (PropertyChangingEvent Is Nothing) = False Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
#End Region
#Region "NotifyChanged(propertyName)"
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (PropertyChangedEvent Is Nothing) = False Then
            ' The name passed in is the public property name, so bound listeners can match it with
            ' the property that changed.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
#End Region

    Private Shared emptyChangingEventArgs As New PropertyChangingEventArgs(String.Empty)
End Class
