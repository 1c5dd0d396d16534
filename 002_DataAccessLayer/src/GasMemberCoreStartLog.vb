' Maps one row of the dbo.GasMemberCoreStartLog table for LINQ to SQL. Each row holds a
' member-core number, a course number, a declared date string, four nullable gas parameters and a
' city value, plus user name, IP and log time strings. Several columns come in pairs whose names
' end in Old/old and New, so one row can carry an earlier and a later value side by side. Every
' setter follows the same path: compare with the stored field, and only on a difference call
' SendPropertyChanging, write the field, then call SendPropertyChanged with the property name.
' That order lets a tracking DataContext snapshot the object before a change and mark it modified
' after.
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

''' <summary>
''' No association attributes appear, so this row refers to other tables only through plain values
''' such as MemberCore, GasCourse and MemberBI_City.
''' </summary>
<Table(Name:="dbo.GasMemberCoreStartLog")> _
Public Class GasMemberCoreStartLog
    Implements INotifyPropertyChanging, INotifyPropertyChanged

#Region "Private Fields"
    ''' <summary>
    ''' Each field is named in a ColumnAttribute Storage argument, so LINQ to SQL reads and writes
    ''' it directly when loading rows, bypassing the setters and their notifications; renaming a
    ''' field means updating that Storage string too.
    ''' </summary>
    Private _ID As Decimal
    Private _GasCourse As Integer
    Private _MemberCore As Decimal
    ''' <summary>
    ''' Kept as text rather than a date type; the column is NOT NULL, so it must hold a non-Nothing
    ''' string before the row is submitted.
    ''' </summary>
    Private _DeclareDateTime As String
    Private _GasParamEValue As System.Nullable(Of Double)
    Private _GasParamFValue As System.Nullable(Of Double)
    Private _GasParamDValue As System.Nullable(Of Double)
    Private _GasParamMValue As System.Nullable(Of Double)
    Private _MemberBI_City As System.Nullable(Of Integer)
    Private _UserFullName As String
    Private _IPUser As String
    Private _LogDateAndTime As String
    Private _GasMemberCoreDistanseTypestrOld As String
    Private _GasMemberCoreDistanseTypestrNew As String
    Private _GasMemberCoreStartDaystrOld As String
    Private _GasMemberCoreStartDaystrNew As String
    Private _GasParamEValueold As System.Nullable(Of Double)
    Private _GasParamFValueold As System.Nullable(Of Double)
    Private _GasParamDValueold As System.Nullable(Of Double)
    Private _GasParamMValueold As System.Nullable(Of Double)
    Private _MemberBI_Cityold As System.Nullable(Of Integer)


#End Region

    ''' <summary>
    ''' LINQ to SQL needs a parameterless constructor to build instances from query results; every
    ''' field starts at its default, 0 or Nothing.
    ''' </summary>
    Public Sub New()
    End Sub


    ''' <summary>
    ''' ID is an IDENTITY primary key: IsDbGenerated keeps LINQ to SQL from sending it on insert,
    ''' and AutoSync.OnInsert copies the generated value back into _ID after SubmitChanges, so a new
    ''' row reads 0 until then.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey:=True, _
        IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            ' The equality guard means assigning the current value raises no events; setting ID
            ' from 5 to 5 leaves the object unmarked.
            If ((Me._ID = value) _
                        = False) Then
                ' Changing is raised before the field is written so a listener can still see the
                ' old value.
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasCourse", DbType:="Int NOT NULL")> _
    Public Property GasCourse() As Integer
        Get
            Return Me._GasCourse
        End Get
        Set(ByVal value As Integer)
            If ((Me._GasCourse = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._GasCourse = value
                Me.SendPropertyChanged("GasCourse")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0) NOT NULL")> _
    Public Property MemberCore() As Decimal
        Get
            Return Me._MemberCore
        End Get
        Set(ByVal value As Decimal)
            If ((Me._MemberCore = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    ''' <summary>
    ''' CanBeNull:=False matches the NOT NULL in DbType, so LINQ to SQL treats Nothing as invalid
    ''' for this column.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DeclareDateTime", DbType:="NVarChar(250) NOT NULL", CanBeNull:=False)> _
    Public Property DeclareDateTime() As String
        Get
            Return Me._DeclareDateTime
        End Get
        Set(ByVal value As String)
            ' Shared String.Equals is ordinal, case-sensitive and accepts Nothing on either side:
            ' Nothing to Nothing raises no events, while Nothing to an empty string, or "abc" to
            ' "ABC", counts as a change.
            If (String.Equals(Me._DeclareDateTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._DeclareDateTime = value
                Me.SendPropertyChanged("DeclareDateTime")
            End If
        End Set
    End Property

    ''' <summary>
    ''' A Float column maps to Double; the column allows NULL, hence Nullable(Of Double).
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasParamEValue", DbType:="Float")> _
    Public Property GasParamEValue() As System.Nullable(Of Double)
        Get
            Return Me._GasParamEValue
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            ' Nullable.Equals compares HasValue first and then the values: 1.5 to 1.5 or Nothing
            ' to Nothing raises no events, Nothing to 0.0 does, and because Double.Equals treats
            ' NaN as equal to NaN, repeating NaN is also silent.
            If (Me._GasParamEValue.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._GasParamEValue = value
                Me.SendPropertyChanged("GasParamEValue")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasParamFValue", DbType:="Float")> _
    Public Property GasParamFValue() As System.Nullable(Of Double)
        Get
            Return Me._GasParamFValue
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._GasParamFValue.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._GasParamFValue = value
                Me.SendPropertyChanged("GasParamFValue")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasParamDValue", DbType:="Float")> _
    Public Property GasParamDValue() As System.Nullable(Of Double)
        Get
            Return Me._GasParamDValue
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._GasParamDValue.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._GasParamDValue = value
                Me.SendPropertyChanged("GasParamDValue")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasParamMValue", DbType:="Float")> _
    Public Property GasParamMValue() As System.Nullable(Of Double)
        Get
            Return Me._GasParamMValue
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._GasParamMValue.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._GasParamMValue = value
                Me.SendPropertyChanged("GasParamMValue")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Nullable Int column using the same Nullable.Equals guard as the gas parameters, so Nothing
    ''' and 0 are different values here.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberBI_City", DbType:="Int")> _
    Public Property MemberBI_City() As System.Nullable(Of Integer)
        Get
            Return Me._MemberBI_City
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._MemberBI_City.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MemberBI_City = value
                Me.SendPropertyChanged("MemberBI_City")
            End If
        End Set
    End Property

    ''' <summary>
    ''' UserFullName, IPUser and LogDateAndTime are optional NVarChar(250) text; unlike
    ''' DeclareDateTime they may stay Nothing when the row is inserted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserFullName", DbType:="NVarChar(250)")> _
    Public Property UserFullName() As String
        Get
            Return Me._UserFullName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._UserFullName, value) = False) Then
                Me.SendPropertyChanging()
                Me._UserFullName = value
                Me.SendPropertyChanged("UserFullName")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_IPUser", DbType:="NVarChar(250)")> _
    Public Property IPUser() As String
        Get
            Return Me._IPUser
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._IPUser, value) = False) Then
                Me.SendPropertyChanging()
                Me._IPUser = value
                Me.SendPropertyChanged("IPUser")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_LogDateAndTime", DbType:="NVarChar(250)")> _
    Public Property LogDateAndTime() As String
        Get
            Return Me._LogDateAndTime
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._LogDateAndTime, value) = False) Then
                Me.SendPropertyChanging()
                Me._LogDateAndTime = value
                Me.SendPropertyChanged("LogDateAndTime")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The four Old/New string columns take whatever text is assigned; length is not checked in
    ''' code, so text beyond the column's 2500 characters is left to the database to reject.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasMemberCoreDistanseTypestrOld", DbType:="NVarChar(2500)")> _
     Public Property GasMemberCoreDistanseTypestrOld() As String
        Get
            Return Me._GasMemberCoreDistanseTypestrOld
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._GasMemberCoreDistanseTypestrOld, value) = False) Then
                Me.SendPropertyChanging()
                Me._GasMemberCoreDistanseTypestrOld = value
                Me.SendPropertyChanged("GasMemberCoreDistanseTypestrOld")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasMemberCoreDistanseTypestrNew", DbType:="NVarChar(2500)")> _
     Public Property GasMemberCoreDistanseTypestrNew() As String
        Get
            Return Me._GasMemberCoreDistanseTypestrNew
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._GasMemberCoreDistanseTypestrNew, value) = False) Then
                Me.SendPropertyChanging()
                Me._GasMemberCoreDistanseTypestrNew = value
                Me.SendPropertyChanged("GasMemberCoreDistanseTypestrNew")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasMemberCoreStartDaystrOld", DbType:="NVarChar(2500)")> _
     Public Property GasMemberCoreStartDaystrOld() As String
        Get
            Return Me._GasMemberCoreStartDaystrOld
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._GasMemberCoreStartDaystrOld, value) = False) Then
                Me.SendPropertyChanging()
                Me._GasMemberCoreStartDaystrOld = value
                Me.SendPropertyChanged("GasMemberCoreStartDaystrOld")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasMemberCoreStartDaystrNew", DbType:="NVarChar(2500)")> _
     Public Property GasMemberCoreStartDaystrNew() As String
        Get
            Return Me._GasMemberCoreStartDaystrNew
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._GasMemberCoreStartDaystrNew, value) = False) Then
                Me.SendPropertyChanging()
                Me._GasMemberCoreStartDaystrNew = value
                Me.SendPropertyChanged("GasMemberCoreStartDaystrNew")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The ...old nullable columns match GasParamE/F/D/M and MemberBI_City in type and guard logic,
    ''' so one row can hold both the earlier and the current numbers.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasParamEValueold", DbType:="Float")> _
   Public Property GasParamEValueold() As System.Nullable(Of Double)
        Get
            Return Me._GasParamEValueold
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._GasParamEValueold.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._GasParamEValueold = value
                Me.SendPropertyChanged("GasParamEValueold")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasParamFValueold", DbType:="Float")> _
    Public Property GasParamFValueold() As System.Nullable(Of Double)
        Get
            Return Me._GasParamFValueold
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._GasParamFValueold.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._GasParamFValueold = value
                Me.SendPropertyChanged("GasParamFValueold")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasParamDValueold", DbType:="Float")> _
    Public Property GasParamDValueold() As System.Nullable(Of Double)
        Get
            Return Me._GasParamDValueold
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._GasParamDValueold.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._GasParamDValueold = value
                Me.SendPropertyChanged("GasParamDValueold")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GasParamMValueold", DbType:="Float")> _
    Public Property GasParamMValueold() As System.Nullable(Of Double)
        Get
            Return Me._GasParamMValueold
        End Get
        Set(ByVal value As System.Nullable(Of Double))
            If (Me._GasParamMValueold.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._GasParamMValueold = value
                Me.SendPropertyChanged("GasParamMValueold")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberBI_Cityold", DbType:="Int")> _
    Public Property MemberBI_Cityold() As System.Nullable(Of Integer)
        Get
            Return Me._MemberBI_Cityold
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._MemberBI_Cityold.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._MemberBI_Cityold = value
                Me.SendPropertyChanged("MemberBI_Cityold")
            End If
        End Set
    End Property

#Region "Change Notification "

    ''' <summary>
    ''' Both events are raised only through the two Send methods below, which every setter calls.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' One shared args object with an empty name is reused for every PropertyChanging, so listeners
    ''' learn that something is about to change but not which property; only PropertyChanged carries
    ''' the name.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

#End Region


    ''' <summary>
    ''' PropertyChangingEvent is the hidden delegate field VB creates for the event; checking it
    ''' skips the raise when no handler is subscribed. Overridable so a subclass can extend or
    ''' replace the notification.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub


    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Not (Me.PropertyChangedEvent) Is Nothing)) Then
            ' A new args object is built on each call because it carries the specific property
            ' name.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub

End Class
