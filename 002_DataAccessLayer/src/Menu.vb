' Maps rows of the Education.Menu table to LINQ to SQL entity objects with a database-generated
' SmallInt key and nullable columns for a parent id, priority, name, URL, target and two Bit
' flags. No associations are declared, so FatherID is a plain value and there is no navigation
' property to another Menu object. Every setter follows the same order: compare with the stored
' value, raise PropertyChanging, write the field, then raise PropertyChanged with the property's
' name. Because of the comparison, writes that change nothing raise neither event.
Option Explicit On
Option Infer Off
Option Strict On
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="Education.Menu")> _
Public Class Menu
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A single shared args instance with an empty name serves every PropertyChanging event, so
    ''' listeners cannot tell from it which property is about to change.
    ''' </summary>
    Private Shared emptyChangingEventArgs As System.ComponentModel.PropertyChangingEventArgs = New System.ComponentModel.PropertyChangingEventArgs(String.Empty)

    Private _MenuID As Short

    Private _FatherID As Short?

    Private _Priority As Byte?

    Private _Name As String

    Private _URL As String

    Private _Target As String

    Private _Active As Boolean?

    Private _Delr As Boolean?

    ''' <summary>
    ''' The key is an identity column, and AutoSync.OnInsert reads the generated number back into
    ''' _MenuID after the row is inserted. A Short limits it to the SmallInt range of -32768 to
    ''' 32767.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MenuID", AutoSync:=AutoSync.OnInsert, DbType:="SmallInt NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)>
    Public Property MenuID As Short

        Get
            Return Me._MenuID

        End Get

        Set(value As Short)

            If ((Me._MenuID = value) = False) Then
                Me.SendPropertyChanging()
                Me._MenuID = value
                Me.SendPropertyChanged("MenuID")

            End If

        End Set

    End Property

    ''' <summary>
    ''' A Nothing value here is stored as NULL in the column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_FatherID", DbType:="SmallInt")>
    Public Property FatherID As Short?

        Get
            Return Me._FatherID

        End Get

        Set(value As Short?)

            ' Nullable Equals treats two empty values as equal. So assigning Nothing to an already
            ' empty FatherID raises no events, while going from Nothing to 5, or from 5 to
            ' Nothing, counts as a change.
            If (Me._FatherID.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._FatherID = value
                Me.SendPropertyChanged("FatherID")

            End If

        End Set

    End Property

    ''' <summary>
    ''' A Byte holds only 0 to 255, the same range as TinyInt, so the type itself bounds the stored
    ''' priority.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Priority", DbType:="TinyInt")>
    Public Property Priority As Byte?

        Get
            Return Me._Priority

        End Get

        Set(value As Byte?)

            If (Me._Priority.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Priority = value
                Me.SendPropertyChanged("Priority")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Name", DbType:="NVarChar(50)")>
    Public Property Name As String

        Get
            Return Me._Name

        End Get

        Set(value As String)

            ' The shared String.Equals accepts Nothing on either side without throwing and
            ' compares ordinally, so changing "home" to "Home" counts as a change.
            If (String.Equals(Me._Name, value) = False) Then
                Me.SendPropertyChanging()
                Me._Name = value
                Me.SendPropertyChanged("Name")

            End If

        End Set

    End Property

    ''' <summary>
    ''' The setter does not check length; the 500-character limit of the column applies only when
    ''' the row is written to the database.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_URL", DbType:="NVarChar(500)")>
    Public Property URL As String

        Get
            Return Me._URL

        End Get

        Set(value As String)

            If (String.Equals(Me._URL, value) = False) Then
                Me.SendPropertyChanging()
                Me._URL = value
                Me.SendPropertyChanged("URL")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Target", DbType:="NVarChar(50)")>
    Public Property Target As String

        Get
            Return Me._Target

        End Get

        Set(value As String)

            If (String.Equals(Me._Target, value) = False) Then
                Me.SendPropertyChanging()
                Me._Target = value
                Me.SendPropertyChanged("Target")

            End If

        End Set

    End Property

    ''' <summary>
    ''' Being Boolean?, the flag has three states: True, False and Nothing, which maps to NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Active", DbType:="Bit")>
    Public Property Active As Boolean?

        Get
            Return Me._Active

        End Get

        Set(value As Boolean?)

            ' Nothing compared with False is unequal, so clearing a False flag raises both events.
            If (Me._Active.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Active = value
                Me.SendPropertyChanged("Active")

            End If

        End Set

    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Delr", DbType:="Bit")>
    Public Property Delr As Boolean?

        Get
            Return Me._Delr

        End Get

        Set(value As Boolean?)

            If (Me._Delr.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Delr = value
                Me.SendPropertyChanged("Delr")

            End If

        End Set

    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Overridable, so a derived class can hook or replace how the changing notification is sent.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()

        RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)

    End Sub

    Protected Overridable Sub SendPropertyChanged(propertyName As [String])

        ' Unlike PropertyChanging, each call builds fresh args carrying the property name, so
        ' listeners can tell which property changed.
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))

    End Sub

End Class
