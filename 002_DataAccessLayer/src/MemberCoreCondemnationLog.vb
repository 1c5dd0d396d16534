' A LINQ to SQL entity mapped to the dbo.MemberCoreCondemnationLog table, with one property per
' column. Each property keeps its value in a private field that is named in the property's Storage
' setting. Each setter compares the incoming value with the stored one and does nothing when they
' are equal. When they differ, it raises PropertyChanging, assigns the field, and then raises
' PropertyChanged. A DataContext relies on that order to record original values and mark the row
' for update. The ID column is generated by the database and is read back after insert.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Common
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.Linq.Expressions


<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.MemberCoreCondemnationLog")>  _
Partial Public Class MemberCoreCondemnationLog
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A single shared instance is reused for every PropertyChanging raise on every object of this
    ''' class. Its empty property name tells listeners only that this object is about to change, not
    ''' which member is changing.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    ''' <summary>
    ''' Holds the identity key. It stays at the Decimal default of 0 on a new object until the row
    ''' is inserted and the generated value is synced back.
    ''' </summary>
    Private _ID As Decimal
    
    ''' <summary>
    ''' Nullable fields map nullable columns, so Nothing here stands for SQL NULL rather than zero.
    ''' </summary>
    Private _MemberCore As System.Nullable(Of Decimal)
    
    Private _CondemnationType As String
    
    ''' <summary>
    ''' Dates in this class are kept as strings. NChar(10) is fixed length, so a shorter value read
    ''' back from the database arrives padded with trailing spaces.
    ''' </summary>
    Private _RegDate As String
    
    Private _MW_CondemnationValidation As System.Nullable(Of Short)
    
    Private _BeginInValidDate As String
    
    Private _EndInValidDate As String
    
    Private _Comment As String
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    Private _CondemnationKhahan As String
    
    Private _CondemnationKhande As String
    
    Private _DocCluster As String
    
    Private _DocIsuseDate As String
    
    Private _CondemnationVote As String
    
    Private _CondemnationKhandeDetail As String
    
    Private _CondemnationKhandeDetailSecond As String
    
    Private _CondemnationStatuse As String
    
    Private _UserAction As String
    
    ''' <summary>
    ''' Raised before a field is overwritten, with no property name in the arguments.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    ''' <summary>
    ''' Raised after a field is overwritten, carrying the name of the property that changed.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Adds no setup, so every field starts at its type default: 0 for ID, and Nothing for the
    ''' nullable and string fields.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Because the column is IsDbGenerated, LINQ to SQL leaves it out of the INSERT.
    ''' AutoSync.OnInsert then copies the new identity into _ID after SubmitChanges. Storage makes
    ''' LINQ to SQL write the field directly, so loading a row raises no change events.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Decimal(36,0) NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Decimal
        Get
            Return Me._ID
        End Get
        Set
            ' Decimal is compared by value, so assigning the current ID again raises nothing and
            ' does not mark the entity as modified.
            If ((Me._ID = value)  _
                        = false) Then
                ' PropertyChanging must fire before the assignment so a change tracker can still
                ' capture the old value. Swapping these two lines would hand it the new value as
                ' the original.
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MemberCore", DbType:="Decimal(36,0)")>  _
    Public Property MemberCore() As System.Nullable(Of Decimal)
        Get
            Return Me._MemberCore
        End Get
        Set
            ' Nullable Equals treats two Nothing values as equal and Nothing against any number as
            ' unequal. Setting 5 over 5 raises no events, while setting 0 over Nothing raises both
            ' events.
            If (Me._MemberCore.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MemberCore = value
                Me.SendPropertyChanged("MemberCore")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CondemnationType", DbType:="NVarChar(4000)")>  _
    Public Property CondemnationType() As String
        Get
            Return Me._CondemnationType
        End Get
        Set
            ' The shared String.Equals accepts Nothing on either side without throwing and
            ' compares ordinally and case-sensitively. Replacing Nothing with "" therefore counts
            ' as a change, and so does "a" replaced by "A".
            If (String.Equals(Me._CondemnationType, value) = false) Then
                Me.SendPropertyChanging
                Me._CondemnationType = value
                Me.SendPropertyChanged("CondemnationType")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Because of the NChar padding, assigning an unpadded value such as "1400/01/01" to a loaded
    ''' row whose stored value is shorter than 10 characters compares unequal and marks the row
    ''' changed.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_RegDate", DbType:="NChar(10)")>  _
    Public Property RegDate() As String
        Get
            Return Me._RegDate
        End Get
        Set
            If (String.Equals(Me._RegDate, value) = false) Then
                Me.SendPropertyChanging
                Me._RegDate = value
                Me.SendPropertyChanged("RegDate")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' SmallInt maps to Short, so values must fit in -32768 to 32767. Nothing stands for SQL NULL.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MW_CondemnationValidation", DbType:="SmallInt")>  _
    Public Property MW_CondemnationValidation() As System.Nullable(Of Short)
        Get
            Return Me._MW_CondemnationValidation
        End Get
        Set
            If (Me._MW_CondemnationValidation.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MW_CondemnationValidation = value
                Me.SendPropertyChanged("MW_CondemnationValidation")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BeginInValidDate", DbType:="NChar(10)")>  _
    Public Property BeginInValidDate() As String
        Get
            Return Me._BeginInValidDate
        End Get
        Set
            If (String.Equals(Me._BeginInValidDate, value) = false) Then
                Me.SendPropertyChanging
                Me._BeginInValidDate = value
                Me.SendPropertyChanged("BeginInValidDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EndInValidDate", DbType:="NChar(10)")>  _
    Public Property EndInValidDate() As String
        Get
            Return Me._EndInValidDate
        End Get
        Set
            If (String.Equals(Me._EndInValidDate, value) = false) Then
                Me.SendPropertyChanging
                Me._EndInValidDate = value
                Me.SendPropertyChanged("EndInValidDate")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The setter does no length check. The column allows at most 4000 characters.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Comment", DbType:="NVarChar(4000)")>  _
    Public Property Comment() As String
        Get
            Return Me._Comment
        End Get
        Set
            If (String.Equals(Me._Comment, value) = false) Then
                Me.SendPropertyChanging
                Me._Comment = value
                Me.SendPropertyChanged("Comment")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' The column is a nullable Int, so an unset modifier is Nothing rather than 0.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set
            If (Me._Modifier.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Modifier = value
                Me.SendPropertyChanged("Modifier")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ModifiedDate", DbType:="NChar(10)")>  _
    Public Property ModifiedDate() As String
        Get
            Return Me._ModifiedDate
        End Get
        Set
            If (String.Equals(Me._ModifiedDate, value) = false) Then
                Me.SendPropertyChanging
                Me._ModifiedDate = value
                Me.SendPropertyChanged("ModifiedDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Creator", DbType:="Int")>  _
    Public Property Creator() As System.Nullable(Of Integer)
        Get
            Return Me._Creator
        End Get
        Set
            If (Me._Creator.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Creator = value
                Me.SendPropertyChanged("Creator")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Shares the NChar(10) padding behaviour described for RegDate.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CreatedDate", DbType:="NChar(10)")>  _
    Public Property CreatedDate() As String
        Get
            Return Me._CreatedDate
        End Get
        Set
            If (String.Equals(Me._CreatedDate, value) = false) Then
                Me.SendPropertyChanging
                Me._CreatedDate = value
                Me.SendPropertyChanged("CreatedDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CondemnationKhahan", DbType:="NVarChar(4000)")>  _
    Public Property CondemnationKhahan() As String
        Get
            Return Me._CondemnationKhahan
        End Get
        Set
            If (String.Equals(Me._CondemnationKhahan, value) = false) Then
                Me.SendPropertyChanging
                Me._CondemnationKhahan = value
                Me.SendPropertyChanged("CondemnationKhahan")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CondemnationKhande", DbType:="NVarChar(4000)")>  _
    Public Property CondemnationKhande() As String
        Get
            Return Me._CondemnationKhande
        End Get
        Set
            If (String.Equals(Me._CondemnationKhande, value) = false) Then
                Me.SendPropertyChanging
                Me._CondemnationKhande = value
                Me.SendPropertyChanged("CondemnationKhande")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Limited to 250 characters by the column. The setter does not enforce this limit.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DocCluster", DbType:="NVarChar(250)")>  _
    Public Property DocCluster() As String
        Get
            Return Me._DocCluster
        End Get
        Set
            If (String.Equals(Me._DocCluster, value) = false) Then
                Me.SendPropertyChanging
                Me._DocCluster = value
                Me.SendPropertyChanged("DocCluster")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Unlike the NChar(10) date columns, this is NVarChar(50), so stored values come back without
    ''' trailing padding.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DocIsuseDate", DbType:="NVarChar(50)")>  _
    Public Property DocIsuseDate() As String
        Get
            Return Me._DocIsuseDate
        End Get
        Set
            If (String.Equals(Me._DocIsuseDate, value) = false) Then
                Me.SendPropertyChanging
                Me._DocIsuseDate = value
                Me.SendPropertyChanged("DocIsuseDate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CondemnationVote", DbType:="NVarChar(4000)")>  _
    Public Property CondemnationVote() As String
        Get
            Return Me._CondemnationVote
        End Get
        Set
            If (String.Equals(Me._CondemnationVote, value) = false) Then
                Me.SendPropertyChanging
                Me._CondemnationVote = value
                Me.SendPropertyChanged("CondemnationVote")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CondemnationKhandeDetail", DbType:="NVarChar(4000)")>  _
    Public Property CondemnationKhandeDetail() As String
        Get
            Return Me._CondemnationKhandeDetail
        End Get
        Set
            If (String.Equals(Me._CondemnationKhandeDetail, value) = false) Then
                Me.SendPropertyChanging
                Me._CondemnationKhandeDetail = value
                Me.SendPropertyChanged("CondemnationKhandeDetail")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CondemnationKhandeDetailSecond", DbType:="NVarChar(4000)")>  _
    Public Property CondemnationKhandeDetailSecond() As String
        Get
            Return Me._CondemnationKhandeDetailSecond
        End Get
        Set
            If (String.Equals(Me._CondemnationKhandeDetailSecond, value) = false) Then
                Me.SendPropertyChanging
                Me._CondemnationKhandeDetailSecond = value
                Me.SendPropertyChanged("CondemnationKhandeDetailSecond")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CondemnationStatuse", DbType:="NVarChar(4000)")>  _
    Public Property CondemnationStatuse() As String
        Get
            Return Me._CondemnationStatuse
        End Get
        Set
            If (String.Equals(Me._CondemnationStatuse, value) = false) Then
                Me.SendPropertyChanging
                Me._CondemnationStatuse = value
                Me.SendPropertyChanged("CondemnationStatuse")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserAction", DbType:="NVarChar(4000)")>  _
    Public Property UserAction() As String
        Get
            Return Me._UserAction
        End Get
        Set
            If (String.Equals(Me._UserAction, value) = false) Then
                Me.SendPropertyChanging
                Me._UserAction = value
                Me.SendPropertyChanged("UserAction")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' PropertyChangingEvent is the hidden delegate field that VB creates for the event. When no
    ''' handler is attached, nothing is raised. The method is Overridable, so a subclass can replace
    ''' or extend notification for every property at once.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If ((Me.PropertyChangingEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    ''' <summary>
    ''' A new PropertyChangedEventArgs is built on each call so that listeners receive the specific
    ''' property name. The Changing notification, by contrast, reuses a shared empty argument.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing)  _
                    = false) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
