' Maps each row of dbo.MemberCoreSanadExceptionTemplateOffice to an object for LINQ to SQL. Each
' object links one OfficeBase row and one MemberCoreSanadExceptionTemplate row through two
' nullable decimal key columns. Each link is held twice, as the raw key value and as an EntityRef
' to the related object. The reference setters keep the two in step and also update the related
' object's MemberCoreSanadExceptionTemplateOffices collection. Every setter acts only when the
' value really differs: it raises PropertyChanging before writing its field and PropertyChanged
' after, so listeners see the old value first.
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreSanadExceptionTemplateOffice")>
Public Class MemberCoreSanadExceptionTemplateOffice
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    Private _ID As Decimal
    Private _OfficeBase As Nullable(Of Decimal)
    Private _MemberCoreSanadExceptionTemplate As Nullable(Of Decimal)
    Private _OfficeBase1 As EntityRef(Of OfficeBase)
    Private _MemberCoreSanadExceptionTemplate1 As EntityRef(Of MemberCoreSanadExceptionTemplate)
    ''' <summary>
    ''' Both references start empty and not yet loaded or assigned, which is what lets the first
    ''' assignment through OfficeBase1 or MemberCoreSanadExceptionTemplate1 run even when it assigns
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        Me._OfficeBase1 = New EntityRef(Of OfficeBase)()
        Me._MemberCoreSanadExceptionTemplate1 = New EntityRef(Of MemberCoreSanadExceptionTemplate)()
    End Sub
    ''' <summary>
    ''' The database generates this identity key; AutoSync.OnInsert has LINQ to SQL copy the new
    ''' value into the _ID storage field after insert, writing the field directly rather than
    ''' through this setter.
    ''' </summary>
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
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OfficeBase", DbType:="Decimal(30,0)")>
    Public Property OfficeBase() As Nullable(Of Decimal)
        Get
            Return Me._OfficeBase
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._OfficeBase.Equals(value) = False) Then
                ' Once the related office is loaded or assigned, the raw key must not drift from
                ' it, so changes must go through OfficeBase1 instead; this check runs only when
                ' the value differs.
                If (Me._OfficeBase1.HasLoadedOrAssignedValue) Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._OfficeBase = value
                Me.SendPropertyChanged("OfficeBase")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCoreSanadExceptionTemplate", DbType:="Decimal(36,0)")>
    Public Property MemberCoreSanadExceptionTemplate() As Nullable(Of Decimal)
        Get
            Return Me._MemberCoreSanadExceptionTemplate
        End Get
        Set(ByVal value As Nullable(Of Decimal))
            If (Me._MemberCoreSanadExceptionTemplate.Equals(value) = False) Then
                ' Same rule as OfficeBase: while the template reference is loaded or assigned,
                ' change the key through MemberCoreSanadExceptionTemplate1.
                If (Me._MemberCoreSanadExceptionTemplate1.HasLoadedOrAssignedValue) Then
                    Throw New ForeignKeyReferenceAlreadyHasValueException()
                End If
                Me.SendPropertyChanging()
                Me._MemberCoreSanadExceptionTemplate = value
                Me.SendPropertyChanged("MemberCoreSanadExceptionTemplate")
            End If
        End Set
    End Property
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="OfficeBase_MemberCoreSanadExceptionTemplateOffice", Storage:="_OfficeBase1", ThisKey:="OfficeBase", OtherKey:="ID", IsForeignKey:=True)>
    Public Property OfficeBase1() As OfficeBase
        Get
            Return Me._OfficeBase1.Entity
        End Get
        Set(ByVal value As OfficeBase)
            Dim previousValue As OfficeBase = Me._OfficeBase1.Entity
            ' Proceeds when the object differs, or when the reference was never loaded or
            ' assigned, so assigning Nothing on a fresh entity still marks the reference assigned
            ' and clears _OfficeBase.
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._OfficeBase1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) = False) Then
                    ' The reference is cleared before Remove, so if removal reaches back into this
                    ' setter with Nothing, previousValue is already Nothing and the guard skips,
                    ' avoiding a loop.
                    Me._OfficeBase1.Entity = Nothing
                    previousValue.MemberCoreSanadExceptionTemplateOffices.Remove(Me)
                End If
                ' Example: moving from an office with ID 3 to one with ID 5 removes this row from
                ' office 3's collection and adds it to office 5's. It then writes 5 straight into
                ' _OfficeBase, bypassing the OfficeBase setter and its exception.
                Me._OfficeBase1.Entity = value
                If ((value Is Nothing) = False) Then
                    value.MemberCoreSanadExceptionTemplateOffices.Add(Me)
                    Me._OfficeBase = value.ID
                Else
                    Me._OfficeBase = Nothing
                End If
                Me.SendPropertyChanged("OfficeBase1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same steps as OfficeBase1; the mapping also declares a cascade delete rule for this
    ''' association.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCoreSanadExceptionTemplate_MemberCoreSanadExceptionTemplateOffice", Storage:="_MemberCoreSanadExceptionTemplate1", ThisKey:="MemberCoreSanadExceptionTemplate", OtherKey:="ID", IsForeignKey:=True, DeleteRule:="CASCADE")>
    Public Property MemberCoreSanadExceptionTemplate1() As MemberCoreSanadExceptionTemplate
        Get
            Return Me._MemberCoreSanadExceptionTemplate1.Entity
        End Get
        Set(ByVal value As MemberCoreSanadExceptionTemplate)
            Dim previousValue As MemberCoreSanadExceptionTemplate = Me._MemberCoreSanadExceptionTemplate1.Entity
            If ((Object.Equals(previousValue, value) = False) OrElse (Me._MemberCoreSanadExceptionTemplate1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If ((previousValue Is Nothing) = False) Then
                    Me._MemberCoreSanadExceptionTemplate1.Entity = Nothing
                    previousValue.MemberCoreSanadExceptionTemplateOffices.Remove(Me)
                End If
                Me._MemberCoreSanadExceptionTemplate1.Entity = value
                If ((value Is Nothing) = False) Then
                    value.MemberCoreSanadExceptionTemplateOffices.Add(Me)
                    Me._MemberCoreSanadExceptionTemplate = value.ID
                Else
                    Me._MemberCoreSanadExceptionTemplate = Nothing
                End If
                Me.SendPropertyChanged("MemberCoreSanadExceptionTemplate1")
            End If
        End Set
    End Property
#Region "INotifyPropertyChanging Members"

    Public Event PropertyChanging As System.ComponentModel.PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    ''' <summary>
    ''' Raised before a field is written, using one shared argument whose property name is
    ''' String.Empty, so listeners learn that something will change but not which property.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Me.PropertyChangingEvent IsNot Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

#End Region

#Region "INotifyPropertyChanged Members"

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Called after the field is written and names the property that changed; a new argument object
    ''' is built on each call.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(propertyName As [String])
        If (Me.PropertyChangedEvent IsNot Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub

#End Region

End Class
