Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreTranslationandCompilation")> _
Public Class MemberCoreTranslationandCompilation
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _ID As Decimal

    Private _MemberCore As System.Nullable(Of Decimal)

    Private _Description As String

    Private _OwnerFullName As String

    Private _ReleaseYear As System.Nullable(Of Short)

    Private _BI_MemberCoreTranslationandCompilation As System.Nullable(Of Integer)

    Private _CreatedDate As String

    Private _Modifier As System.Nullable(Of Integer)

    Private _ModifiedDate As String

    Private _Creator As System.Nullable(Of Integer)

    Private _BI_MemberCoreTranslationandCompilation1 As EntityRef(Of BI_MemberCoreTranslationandCompilation)

    Private _MemberCore1 As EntityRef(Of MemberCore)

    Public Sub New()
        MyBase.New()
        Me._BI_MemberCoreTranslationandCompilation1 = Nothing
        Me._MemberCore1 = Nothing
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=True, IsDbGenerated:=True)> _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set(ByVal value As Decimal)
            If ((Me._ID = value) _
                        = False) Then
                Me.SendPropertyChanging()
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")> _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            If (Me._MemberCore.Equals(value) = False) Then
                If Me._MemberCore1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_OwnerFullName", DbType:="NVarChar(250)")> _
    Public Property OwnerFullName() As String
        Get
            Return Me._OwnerFullName
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._OwnerFullName, value) = False) Then
                Me.SendPropertyChanging()
                Me._OwnerFullName = value
                Me.SendPropertyChanged("OwnerFullName")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ReleaseYear", DbType:="SmallInt")> _
    Public Property ReleaseYear() As System.Nullable(Of Short)
        Get
            Return Me._ReleaseYear
        End Get
        Set(ByVal value As System.Nullable(Of Short))
            If (Me._ReleaseYear.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._ReleaseYear = value
                Me.SendPropertyChanged("ReleaseYear")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BI_MemberCoreTranslationandCompilation", DbType:="Int")> _
    Public Property BI_MemberCoreTranslationandCompilation() As System.Nullable(Of Integer)
        Get
            Return Me._BI_MemberCoreTranslationandCompilation
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._BI_MemberCoreTranslationandCompilation.Equals(value) = False) Then
                If Me._BI_MemberCoreTranslationandCompilation1.HasLoadedOrAssignedValue Then
                    Throw New System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException
                End If
                Me.SendPropertyChanging()
                Me._BI_MemberCoreTranslationandCompilation = value
                Me.SendPropertyChanged("BI_MemberCoreTranslationandCompilation")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")> _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Modifier.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")> _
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

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")> _
    Public Property Creator() As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            If (Me._Creator.Equals(value) = False) Then
                Me.SendPropertyChanging()
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_MemberCoreTranslationandCompilation_MemberCoreTranslationandCompilation", Storage:="_BI_MemberCoreTranslationandCompilation1", ThisKey:="BI_MemberCoreTranslationandCompilation", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property BI_MemberCoreTranslationandCompilation1() As BI_MemberCoreTranslationandCompilation
        Get
            Return Me._BI_MemberCoreTranslationandCompilation1.Entity
        End Get
        Set(ByVal value As BI_MemberCoreTranslationandCompilation)
            Dim previousValue As BI_MemberCoreTranslationandCompilation = Me._BI_MemberCoreTranslationandCompilation1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._BI_MemberCoreTranslationandCompilation1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._BI_MemberCoreTranslationandCompilation1.Entity = Nothing
                    previousValue.MemberCoreTranslationandCompilations.Remove(Me)
                End If
                Me._BI_MemberCoreTranslationandCompilation1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreTranslationandCompilations.Add(Me)
                    Me._BI_MemberCoreTranslationandCompilation = value.ID
                Else
                    Me._BI_MemberCoreTranslationandCompilation = CType(Nothing, System.Nullable(Of Integer))
                End If
                Me.SendPropertyChanged("BI_MemberCoreTranslationandCompilation1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="MemberCore_MemberCoreTranslationandCompilation", Storage:="_MemberCore1", ThisKey:="MemberCore", OtherKey:="ID", IsForeignKey:=True)> _
    Public Property MemberCore1() As MemberCore
        Get
            Return Me._MemberCore1.Entity
        End Get
        Set(ByVal value As MemberCore)
            Dim previousValue As MemberCore = Me._MemberCore1.Entity
            If ((Object.Equals(previousValue, value) = False) _
                        OrElse (Me._MemberCore1.HasLoadedOrAssignedValue = False)) Then
                Me.SendPropertyChanging()
                If (Not (previousValue) Is Nothing) Then
                    Me._MemberCore1.Entity = Nothing
                    previousValue.MemberCoreTranslationandCompilations.Remove(Me)
                End If
                Me._MemberCore1.Entity = value
                If (Not (value) Is Nothing) Then
                    value.MemberCoreTranslationandCompilations.Add(Me)
                    Me._MemberCore = value.ID
                Else
                    Me._MemberCore = CType(Nothing, System.Nullable(Of Decimal))
                End If
                Me.SendPropertyChanged("MemberCore1")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) _
                    = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
