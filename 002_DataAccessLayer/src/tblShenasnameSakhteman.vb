' Maps one row of the dbo.tblShenasnameSakhteman table for LINQ to SQL, with ParvandeID as the
' primary key and each public property bound to a column whose value lives in the private field
' named by its Storage setting. Every setter follows the same steps: it compares the new value
' with the stored one, and only on a difference it raises PropertyChanging, writes the field, then
' raises PropertyChanged with the property name. A DataContext tracking the object listens to
' these events to learn what changed before SubmitChanges. When rows are loaded the framework
' writes the Storage fields directly, so loading does not pass through the setters.
Imports System
Imports System.ComponentModel
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
<Global.System.Data.Linq.Mapping.TableAttribute(Name:="dbo.tblShenasnameSakhteman")> _
Partial Public Class tblShenasnameSakhteman
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanging, System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' One instance is shared by every object of the class and reused for each PropertyChanging
    ''' raise; its empty property name tells listeners that some property is about to change but not
    ''' which one.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = new PropertyChangingEventArgs(String.Empty)

    ''' <summary>
    ''' No IsDbGenerated setting is given for this key, so the value set here is the one sent on
    ''' insert; a new object keeps the Integer default 0 until assigned.
    ''' </summary>
    Private _ParvandeID As Integer

    Private _ShomareShenasname As String

    Private _TarikheSodur As String

    Private _ShomareDaftarche As String

    Private _Field1 As String

    Private _Field2 As String

    Private _Field3 As String

    Private _Field4 As String

    Private _Field5 As String

    Private _ShomarePayanKar As String

    Private _TanzimKonande As String

    Private _tarikhTashkilparvande As String

    ''' <summary>
    ''' Fields keep their defaults: 0 for ParvandeID and Nothing for every String column.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParvandeID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ParvandeID As Integer
        Get
            Return Me._ParvandeID
        End Get
        Set
            ' Equal values return without raising anything, so assigning the same key again marks
            ' nothing as changed.
            If ((Me._ParvandeID = value)  _
                        = false) Then
                ' PropertyChanging must come before the assignment: a tracking DataContext copies
                ' the object's current values when it first hears this event, and raising it
                ' afterwards would leave the new value recorded as the original.
                Me.SendPropertyChanging
                Me._ParvandeID = value
                Me.SendPropertyChanged("ParvandeID")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The DbType length is not checked here; the setter accepts a longer string and the limit only
    ''' applies when the row is written.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShomareShenasname", DbType:="NVarChar(500)")>  _
    Public Property ShomareShenasname As String
        Get
            Return Me._ShomareShenasname
        End Get
        Set
            ' Shared String.Equals accepts Nothing on either side and compares ordinally with
            ' case, so Nothing to "" or "a" to "A" counts as a change, while Nothing to Nothing
            ' does not.
            If (String.Equals(Me._ShomareShenasname, value) = false) Then
                Me.SendPropertyChanging
                Me._ShomareShenasname = value
                Me.SendPropertyChanged("ShomareShenasname")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Held as plain text, so the setter neither parses nor validates it and any format check is
    ''' left to callers.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TarikheSodur", DbType:="NVarChar(100)")>  _
    Public Property TarikheSodur As String
        Get
            Return Me._TarikheSodur
        End Get
        Set
            If (String.Equals(Me._TarikheSodur, value) = false) Then
                Me.SendPropertyChanging
                Me._TarikheSodur = value
                Me.SendPropertyChanged("TarikheSodur")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShomareDaftarche", DbType:="NVarChar(500)")>  _
    Public Property ShomareDaftarche As String
        Get
            Return Me._ShomareDaftarche
        End Get
        Set
            If (String.Equals(Me._ShomareDaftarche, value) = false) Then
                Me.SendPropertyChanging
                Me._ShomareDaftarche = value
                Me.SendPropertyChanged("ShomareDaftarche")
            End If
        End Set
    End Property

    ''' <summary>
    ''' Field1 to Field5 all use NVarChar(500) and differ only in their Storage field and the name
    ''' passed to SendPropertyChanged; that name must match the property name, or listeners that
    ''' bind by name miss the change.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Field1", DbType:="NVarChar(500)")>  _
    Public Property Field1 As String
        Get
            Return Me._Field1
        End Get
        Set
            If (String.Equals(Me._Field1, value) = false) Then
                Me.SendPropertyChanging
                Me._Field1 = value
                Me.SendPropertyChanged("Field1")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Field2", DbType:="NVarChar(500)")>  _
    Public Property Field2 As String
        Get
            Return Me._Field2
        End Get
        Set
            If (String.Equals(Me._Field2, value) = false) Then
                Me.SendPropertyChanging
                Me._Field2 = value
                Me.SendPropertyChanged("Field2")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Field3", DbType:="NVarChar(500)")>  _
    Public Property Field3 As String
        Get
            Return Me._Field3
        End Get
        Set
            If (String.Equals(Me._Field3, value) = false) Then
                Me.SendPropertyChanging
                Me._Field3 = value
                Me.SendPropertyChanged("Field3")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Field4", DbType:="NVarChar(500)")>  _
    Public Property Field4 As String
        Get
            Return Me._Field4
        End Get
        Set
            If (String.Equals(Me._Field4, value) = false) Then
                Me.SendPropertyChanging
                Me._Field4 = value
                Me.SendPropertyChanged("Field4")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Field5", DbType:="NVarChar(500)")>  _
    Public Property Field5 As String
        Get
            Return Me._Field5
        End Get
        Set
            If (String.Equals(Me._Field5, value) = false) Then
                Me.SendPropertyChanging
                Me._Field5 = value
                Me.SendPropertyChanged("Field5")
            End If
        End Set
    End Property

    ''' <summary>
    ''' ShomarePayanKar and TanzimKonande map to shorter NVarChar(50) columns, so a value that fits
    ''' the 500-length columns can exceed these at write time.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShomarePayanKar", DbType:="NVarChar(50)")>  _
    Public Property ShomarePayanKar As String
        Get
            Return Me._ShomarePayanKar
        End Get
        Set
            If (String.Equals(Me._ShomarePayanKar, value) = false) Then
                Me.SendPropertyChanging
                Me._ShomarePayanKar = value
                Me.SendPropertyChanged("ShomarePayanKar")
            End If
        End Set
    End Property

    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TanzimKonande", DbType:="NVarChar(50)")>  _
    Public Property TanzimKonande As String
        Get
            Return Me._TanzimKonande
        End Get
        Set
            If (String.Equals(Me._TanzimKonande, value) = false) Then
                Me.SendPropertyChanging
                Me._TanzimKonande = value
                Me.SendPropertyChanged("TanzimKonande")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The narrowest column, NVarChar(10): a string of 11 or more characters passes this setter
    ''' unchanged and only meets the limit when the row is saved.
    ''' </summary>
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_tarikhTashkilparvande", DbType:="NVarChar(10)")>  _
    Public Property tarikhTashkilparvande As String
        Get
            Return Me._tarikhTashkilparvande
        End Get
        Set
            If (String.Equals(Me._tarikhTashkilparvande, value) = false) Then
                Me.SendPropertyChanging
                Me._tarikhTashkilparvande = value
                Me.SendPropertyChanged("tarikhTashkilparvande")
            End If
        End Set
    End Property

    ''' <summary>
    ''' VB creates a hidden PropertyChangingEvent delegate field for this event, which
    ''' SendPropertyChanging reads to see whether anyone is subscribed.
    ''' </summary>
    Public Event PropertyChanging As PropertyChangingEventHandler Implements System.ComponentModel.INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raises PropertyChanging only when at least one handler is attached; with none, as for an
    ''' object no DataContext tracks, the call does nothing. It is Overridable so a derived class
    ''' can add its own steps around the raise.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanging()
        If (Not (Me.PropertyChangingEvent) Is Nothing) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Builds a new PropertyChangedEventArgs on each call, unlike the shared changing args, because
    ''' each raise must carry the specific property name.
    ''' </summary>
    Protected Overridable Sub SendPropertyChanged(ByVal propertyName As [String])
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If

    End Sub

End Class
