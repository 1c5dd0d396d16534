' Maps one row of dbo.BI_ProjectNIDReportType to an object that LINQ to SQL can query, track and
' write back, with a collection of related ProjectNIDReport rows. Every column property skips
' assignments that leave the value unchanged. On a real change it raises PropertyChanging before
' storing and PropertyChanged after. The report collection calls back into this object whenever a
' report is added or removed, so each report's reference to its type is set or cleared to match
' membership.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.BI_ProjectNIDReportType")>  _
Partial Public Class BI_ProjectNIDReportType
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Reused for every changing notification since no property name is passed, avoiding an
    ''' allocation per setter call.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ID As Integer
    
    Private _Description As String
    
    Private _EntityCode As String
    
    Private _Modifier As System.Nullable(Of Integer)
    
    Private _ModifiedDate As String
    
    Private _Creator As System.Nullable(Of Integer)
    
    Private _CreatedDate As String
    
    ''' <summary>
    ''' Owned by this object for its whole life; the setter below refills it rather than swapping in
    ''' another instance.
    ''' </summary>
    Private _ProjectNIDReports As EntitySet(Of ProjectNIDReport)
    
    #Region "Extensibility Method Definitions"
    #End Region
    
    Public Sub New()
        MyBase.New
        ' The attach and detach delegates make the set itself responsible for updating each
        ' report's back reference.
        Me._ProjectNIDReports = New EntitySet(Of ProjectNIDReport)(AddressOf Me.attach_ProjectNIDReports, AddressOf Me.detach_ProjectNIDReports)
    End Sub
    
    ''' <summary>
    ''' Primary key produced by the IDENTITY column; AutoSync.OnInsert copies the generated value
    ''' back after the row is inserted.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ID", AutoSync:=AutoSync.OnInsert, DbType:="Int NOT NULL IDENTITY", IsPrimaryKey:=true, IsDbGenerated:=true)>  _
    Public Property ID() As Integer
        Get
            Return Me._ID
        End Get
        Set
            ' An equal value returns early, so no change events fire and no update is queued for
            ' this column.
            If ((Me._ID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ID = value
                Me.SendPropertyChanged("ID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Description", DbType:="NVarChar(250)")>  _
    Public Property Description() As String
        Get
            Return Me._Description
        End Get
        Set
            ' Ordinal comparison: "Monthly" and "monthly" differ and raise events, while Nothing
            ' replaced by Nothing does not.
            If (String.Equals(Me._Description, value) = false) Then
                Me.SendPropertyChanging
                Me._Description = value
                Me.SendPropertyChanged("Description")
            End If
        End Set
    End Property
    
    ''' <summary>
    ''' Limited to 50 characters in the database, so longer text fails when the change is submitted
    ''' rather than when it is assigned.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_EntityCode", DbType:="NVarChar(50)")>  _
    Public Property EntityCode() As String
        Get
            Return Me._EntityCode
        End Get
        Set
            If (String.Equals(Me._EntityCode, value) = false) Then
                Me.SendPropertyChanging
                Me._EntityCode = value
                Me.SendPropertyChanged("EntityCode")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Modifier", DbType:="Int")>  _
    Public Property Modifier() As System.Nullable(Of Integer)
        Get
            Return Me._Modifier
        End Get
        Set
            ' Nullable Equals returns True for Nothing versus Nothing, so clearing an already
            ' empty Modifier raises no events.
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
    ''' Stored as fixed-width NChar(10), so values read back are space-padded to ten characters.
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
    
    ''' <summary>
    ''' Reports are matched where their BI_ProjectNIDReportType value equals this ID.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.AssociationAttribute(Name:="BI_ProjectNIDReportType_ProjectNIDReport", Storage:="_ProjectNIDReports", ThisKey:="ID", OtherKey:="BI_ProjectNIDReportType")>  _
    Public Property ProjectNIDReports() As EntitySet(Of ProjectNIDReport)
        Get
            Return Me._ProjectNIDReports
        End Get
        Set
            ' The incoming items replace the current contents, each leaving report runs detach and
            ' each arriving one runs attach.
            Me._ProjectNIDReports.Assign(value)
        End Set
    End Property
    
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Overridable Sub SendPropertyChanging()
        ' Raises the event only when a handler is attached.
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
    
    Private Sub attach_ProjectNIDReports(ByVal entity As ProjectNIDReport)
        Me.SendPropertyChanging
        ' Signals the change on this object before linking the report to it, so a tracker sees the
        ' changing notice first.
        entity.BI_ProjectNIDReportType1 = Me
    End Sub
    
    Private Sub detach_ProjectNIDReports(ByVal entity As ProjectNIDReport)
        Me.SendPropertyChanging
        ' Clears the report's link to this type when it is taken out of the set.
        entity.BI_ProjectNIDReportType1 = Nothing
    End Sub
End Class
