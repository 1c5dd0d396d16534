Option Strict On
Option Explicit On

Imports System
Imports System.Data
Imports System.Data.Linq
Imports System.Data.Linq.Mapping
Imports System.ComponentModel

<Table(Name:="dbo.tblParvandeSabti")>  _
Public Class tblParvandeSabti
    Implements INotifyPropertyChanging, INotifyPropertyChanged
    
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)
    
    Private _ParvandeID As Integer
    
    Private _GroheSakhtemanID As Integer
    
    Private _ShoShenasSakhteman As String
    
    Private _TarikheSodor As String
    
    Private _ShoDaftarche As String
    
    Private _PelakeAsli As String
    
    Private _PelakeFaei As String
    
    Private _Gate As String
    
    Private _DarBakhsh As String
    
    Private _Mantage As String
    
    Private _Mahale As String
    
    Private _Kheyaban As String
    
    Private _Koche As String
    
    Private _Pelak As String
    
    Private _CodePosti As String
    
    Private _NmePedar As String
    
    Private _ShoShenasname As String
    
    Private _CodeMeli As String
    
    Private _MahaleSodor As String
    
    Private _VakileGanoni As String
    
    Private _NamePedareVakil As String
    
    Private _ShoShenasnameVakil As String
    
    Private _CodeMeliVakil As String
    
    Private _MahaleSodoreVakil As String
    
    Private _NoeMalekiyatID As Nullable(Of Integer)
    
    Private _MalekeyatSayer As String
    
    Private _ShoParvane As String
    
    Private _TarSodoreParvane As String
    
    Private _Maskoni As Nullable(Of Boolean)
    
    Private _Edari As Nullable(Of Boolean)
    
    Private _Tejari As Nullable(Of Boolean)
    
    Private _Sanati As Nullable(Of Boolean)
    
    Private _BehdashtDarman As Nullable(Of Boolean)
    
    Private _Amozeshi As Nullable(Of Boolean)
    
    Private _Khadamati As Nullable(Of Boolean)
    
    Private _Sayer As Nullable(Of Boolean)
    
    Private _KarbariSayer As String
    
    Private _Shomalan As String
    
    Private _MetrShomali As String
    
    Private _MojodeShomali As String
    
    Private _BagimandeyeShomali As String
    
    Private _Shargan As String
    
    Private _MetrShargi As String
    
    Private _MojodeShargi As String
    
    Private _BagimandeyeShargi As String
    
    Private _Jonoban As String
    
    Private _MetrJonobi As String
    
    Private _MojodeJonobi As String
    
    Private _Bagimandeyejonobi As String
    
    Private _Gharban As String
    
    Private _MetrGharbi As String
    
    Private _MojodeGharbi As String
    
    Private _BagimandeyeGharbi As String
    
    Private _JahatePakh As String
    
    Private _MasahatMetr As Nullable(Of Double)
    
    Private _MasahateMojod As Nullable(Of Double)
    
    Private _MasahateBagimande As Nullable(Of Double)
    
    Private _Tasavir As String
    
    Private _Vazeyat As Nullable(Of Integer)
    
    Private _Fild1 As String
    
    Private _Fild2 As String
    
    Private _Fild3 As String
    
    Private _Fild4 As String
    
    Private _ShoParvane2 As String
    
    Private _TarSodoreParvane2 As String
    
    Private _UserConfirm As String
    
    Private _UserSmsToken As String
    
    Private _UserConfirmIP As String
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1033:InterfaceMethodsShouldBeCallableByChildTypes")>  _
    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1033:InterfaceMethodsShouldBeCallableByChildTypes")>  _
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Public Sub New()
        MyBase.New
    End Sub
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ParvandeID", DbType:="Int NOT NULL", IsPrimaryKey:=true)>  _
    Public Property ParvandeID() As Integer
        Get
            Return Me._ParvandeID
        End Get
        Set
            If ((Me._ParvandeID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._ParvandeID = value
                Me.SendPropertyChanged("ParvandeID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_GroheSakhtemanID", DbType:="Int NOT NULL")>  _
    Public Property GroheSakhtemanID() As Integer
        Get
            Return Me._GroheSakhtemanID
        End Get
        Set
            If ((Me._GroheSakhtemanID = value)  _
                        = false) Then
                Me.SendPropertyChanging
                Me._GroheSakhtemanID = value
                Me.SendPropertyChanged("GroheSakhtemanID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShoShenasSakhteman", DbType:="NVarChar(50)")>  _
    Public Property ShoShenasSakhteman() As String
        Get
            Return Me._ShoShenasSakhteman
        End Get
        Set
            If (String.Equals(Me._ShoShenasSakhteman, value) = false) Then
                Me.SendPropertyChanging
                Me._ShoShenasSakhteman = value
                Me.SendPropertyChanged("ShoShenasSakhteman")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TarikheSodor", DbType:="NVarChar(10)")>  _
    Public Property TarikheSodor() As String
        Get
            Return Me._TarikheSodor
        End Get
        Set
            If (String.Equals(Me._TarikheSodor, value) = false) Then
                Me.SendPropertyChanging
                Me._TarikheSodor = value
                Me.SendPropertyChanged("TarikheSodor")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShoDaftarche", DbType:="NVarChar(50)")>  _
    Public Property ShoDaftarche() As String
        Get
            Return Me._ShoDaftarche
        End Get
        Set
            If (String.Equals(Me._ShoDaftarche, value) = false) Then
                Me.SendPropertyChanging
                Me._ShoDaftarche = value
                Me.SendPropertyChanged("ShoDaftarche")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PelakeAsli", DbType:="NVarChar(50)")>  _
    Public Property PelakeAsli() As String
        Get
            Return Me._PelakeAsli
        End Get
        Set
            If (String.Equals(Me._PelakeAsli, value) = false) Then
                Me.SendPropertyChanging
                Me._PelakeAsli = value
                Me.SendPropertyChanged("PelakeAsli")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_PelakeFaei", DbType:="NVarChar(50)")>  _
    Public Property PelakeFaei() As String
        Get
            Return Me._PelakeFaei
        End Get
        Set
            If (String.Equals(Me._PelakeFaei, value) = false) Then
                Me.SendPropertyChanging
                Me._PelakeFaei = value
                Me.SendPropertyChanged("PelakeFaei")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Gate", DbType:="NVarChar(50)")>  _
    Public Property Gate() As String
        Get
            Return Me._Gate
        End Get
        Set
            If (String.Equals(Me._Gate, value) = false) Then
                Me.SendPropertyChanging
                Me._Gate = value
                Me.SendPropertyChanged("Gate")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_DarBakhsh", DbType:="NVarChar(1000)")>  _
    Public Property DarBakhsh() As String
        Get
            Return Me._DarBakhsh
        End Get
        Set
            If (String.Equals(Me._DarBakhsh, value) = false) Then
                Me.SendPropertyChanging
                Me._DarBakhsh = value
                Me.SendPropertyChanged("DarBakhsh")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Mantage", DbType:="NVarChar(1000)")>  _
    Public Property Mantage() As String
        Get
            Return Me._Mantage
        End Get
        Set
            If (String.Equals(Me._Mantage, value) = false) Then
                Me.SendPropertyChanging
                Me._Mantage = value
                Me.SendPropertyChanged("Mantage")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Mahale", DbType:="NVarChar(1000)")>  _
    Public Property Mahale() As String
        Get
            Return Me._Mahale
        End Get
        Set
            If (String.Equals(Me._Mahale, value) = false) Then
                Me.SendPropertyChanging
                Me._Mahale = value
                Me.SendPropertyChanged("Mahale")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Kheyaban", DbType:="NVarChar(1000)")>  _
    Public Property Kheyaban() As String
        Get
            Return Me._Kheyaban
        End Get
        Set
            If (String.Equals(Me._Kheyaban, value) = false) Then
                Me.SendPropertyChanging
                Me._Kheyaban = value
                Me.SendPropertyChanged("Kheyaban")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Koche", DbType:="NVarChar(1000)")>  _
    Public Property Koche() As String
        Get
            Return Me._Koche
        End Get
        Set
            If (String.Equals(Me._Koche, value) = false) Then
                Me.SendPropertyChanging
                Me._Koche = value
                Me.SendPropertyChanged("Koche")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Pelak", DbType:="NVarChar(50)")>  _
    Public Property Pelak() As String
        Get
            Return Me._Pelak
        End Get
        Set
            If (String.Equals(Me._Pelak, value) = false) Then
                Me.SendPropertyChanging
                Me._Pelak = value
                Me.SendPropertyChanged("Pelak")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CodePosti", DbType:="NVarChar(50)")>  _
    Public Property CodePosti() As String
        Get
            Return Me._CodePosti
        End Get
        Set
            If (String.Equals(Me._CodePosti, value) = false) Then
                Me.SendPropertyChanging
                Me._CodePosti = value
                Me.SendPropertyChanged("CodePosti")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NmePedar", DbType:="NVarChar(500)")>  _
    Public Property NmePedar() As String
        Get
            Return Me._NmePedar
        End Get
        Set
            If (String.Equals(Me._NmePedar, value) = false) Then
                Me.SendPropertyChanging
                Me._NmePedar = value
                Me.SendPropertyChanged("NmePedar")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShoShenasname", DbType:="NVarChar(50)")>  _
    Public Property ShoShenasname() As String
        Get
            Return Me._ShoShenasname
        End Get
        Set
            If (String.Equals(Me._ShoShenasname, value) = false) Then
                Me.SendPropertyChanging
                Me._ShoShenasname = value
                Me.SendPropertyChanged("ShoShenasname")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CodeMeli", DbType:="NVarChar(50)")>  _
    Public Property CodeMeli() As String
        Get
            Return Me._CodeMeli
        End Get
        Set
            If (String.Equals(Me._CodeMeli, value) = false) Then
                Me.SendPropertyChanging
                Me._CodeMeli = value
                Me.SendPropertyChanged("CodeMeli")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MahaleSodor", DbType:="NVarChar(1000)")>  _
    Public Property MahaleSodor() As String
        Get
            Return Me._MahaleSodor
        End Get
        Set
            If (String.Equals(Me._MahaleSodor, value) = false) Then
                Me.SendPropertyChanging
                Me._MahaleSodor = value
                Me.SendPropertyChanged("MahaleSodor")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_VakileGanoni", DbType:="NVarChar(1000)")>  _
    Public Property VakileGanoni() As String
        Get
            Return Me._VakileGanoni
        End Get
        Set
            If (String.Equals(Me._VakileGanoni, value) = false) Then
                Me.SendPropertyChanging
                Me._VakileGanoni = value
                Me.SendPropertyChanged("VakileGanoni")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NamePedareVakil", DbType:="NVarChar(1000)")>  _
    Public Property NamePedareVakil() As String
        Get
            Return Me._NamePedareVakil
        End Get
        Set
            If (String.Equals(Me._NamePedareVakil, value) = false) Then
                Me.SendPropertyChanging
                Me._NamePedareVakil = value
                Me.SendPropertyChanged("NamePedareVakil")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShoShenasnameVakil", DbType:="NVarChar(50)")>  _
    Public Property ShoShenasnameVakil() As String
        Get
            Return Me._ShoShenasnameVakil
        End Get
        Set
            If (String.Equals(Me._ShoShenasnameVakil, value) = false) Then
                Me.SendPropertyChanging
                Me._ShoShenasnameVakil = value
                Me.SendPropertyChanged("ShoShenasnameVakil")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_CodeMeliVakil", DbType:="NVarChar(50)")>  _
    Public Property CodeMeliVakil() As String
        Get
            Return Me._CodeMeliVakil
        End Get
        Set
            If (String.Equals(Me._CodeMeliVakil, value) = false) Then
                Me.SendPropertyChanging
                Me._CodeMeliVakil = value
                Me.SendPropertyChanged("CodeMeliVakil")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MahaleSodoreVakil", DbType:="NVarChar(1000)")>  _
    Public Property MahaleSodoreVakil() As String
        Get
            Return Me._MahaleSodoreVakil
        End Get
        Set
            If (String.Equals(Me._MahaleSodoreVakil, value) = false) Then
                Me.SendPropertyChanging
                Me._MahaleSodoreVakil = value
                Me.SendPropertyChanged("MahaleSodoreVakil")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_NoeMalekiyatID", DbType:="Int")>  _
    Public Property NoeMalekiyatID() As Nullable(Of Integer)
        Get
            Return Me._NoeMalekiyatID
        End Get
        Set
            If (Me._NoeMalekiyatID.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._NoeMalekiyatID = value
                Me.SendPropertyChanged("NoeMalekiyatID")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MalekeyatSayer", DbType:="NVarChar(4000)")>  _
    Public Property MalekeyatSayer() As String
        Get
            Return Me._MalekeyatSayer
        End Get
        Set
            If (String.Equals(Me._MalekeyatSayer, value) = false) Then
                Me.SendPropertyChanging
                Me._MalekeyatSayer = value
                Me.SendPropertyChanged("MalekeyatSayer")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShoParvane", DbType:="NVarChar(50)")>  _
    Public Property ShoParvane() As String
        Get
            Return Me._ShoParvane
        End Get
        Set
            If (String.Equals(Me._ShoParvane, value) = false) Then
                Me.SendPropertyChanging
                Me._ShoParvane = value
                Me.SendPropertyChanged("ShoParvane")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TarSodoreParvane", DbType:="NVarChar(10)")>  _
    Public Property TarSodoreParvane() As String
        Get
            Return Me._TarSodoreParvane
        End Get
        Set
            If (String.Equals(Me._TarSodoreParvane, value) = false) Then
                Me.SendPropertyChanging
                Me._TarSodoreParvane = value
                Me.SendPropertyChanged("TarSodoreParvane")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Maskoni", DbType:="Bit")>  _
    Public Property Maskoni() As Nullable(Of Boolean)
        Get
            Return Me._Maskoni
        End Get
        Set
            If (Me._Maskoni.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Maskoni = value
                Me.SendPropertyChanged("Maskoni")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Edari", DbType:="Bit")>  _
    Public Property Edari() As Nullable(Of Boolean)
        Get
            Return Me._Edari
        End Get
        Set
            If (Me._Edari.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Edari = value
                Me.SendPropertyChanged("Edari")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tejari", DbType:="Bit")>  _
    Public Property Tejari() As Nullable(Of Boolean)
        Get
            Return Me._Tejari
        End Get
        Set
            If (Me._Tejari.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Tejari = value
                Me.SendPropertyChanged("Tejari")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Sanati", DbType:="Bit")>  _
    Public Property Sanati() As Nullable(Of Boolean)
        Get
            Return Me._Sanati
        End Get
        Set
            If (Me._Sanati.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Sanati = value
                Me.SendPropertyChanged("Sanati")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BehdashtDarman", DbType:="Bit")>  _
    Public Property BehdashtDarman() As Nullable(Of Boolean)
        Get
            Return Me._BehdashtDarman
        End Get
        Set
            If (Me._BehdashtDarman.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._BehdashtDarman = value
                Me.SendPropertyChanged("BehdashtDarman")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Amozeshi", DbType:="Bit")>  _
    Public Property Amozeshi() As Nullable(Of Boolean)
        Get
            Return Me._Amozeshi
        End Get
        Set
            If (Me._Amozeshi.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Amozeshi = value
                Me.SendPropertyChanged("Amozeshi")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Khadamati", DbType:="Bit")>  _
    Public Property Khadamati() As Nullable(Of Boolean)
        Get
            Return Me._Khadamati
        End Get
        Set
            If (Me._Khadamati.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Khadamati = value
                Me.SendPropertyChanged("Khadamati")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Sayer", DbType:="Bit")>  _
    Public Property Sayer() As Nullable(Of Boolean)
        Get
            Return Me._Sayer
        End Get
        Set
            If (Me._Sayer.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Sayer = value
                Me.SendPropertyChanged("Sayer")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_KarbariSayer", DbType:="NVarChar(4000)")>  _
    Public Property KarbariSayer() As String
        Get
            Return Me._KarbariSayer
        End Get
        Set
            If (String.Equals(Me._KarbariSayer, value) = false) Then
                Me.SendPropertyChanging
                Me._KarbariSayer = value
                Me.SendPropertyChanged("KarbariSayer")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Shomalan", DbType:="NVarChar(1000)")>  _
    Public Property Shomalan() As String
        Get
            Return Me._Shomalan
        End Get
        Set
            If (String.Equals(Me._Shomalan, value) = false) Then
                Me.SendPropertyChanging
                Me._Shomalan = value
                Me.SendPropertyChanged("Shomalan")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MetrShomali", DbType:="NVarChar(1000)")>  _
    Public Property MetrShomali() As String
        Get
            Return Me._MetrShomali
        End Get
        Set
            If (String.Equals(Me._MetrShomali, value) = false) Then
                Me.SendPropertyChanging
                Me._MetrShomali = value
                Me.SendPropertyChanged("MetrShomali")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MojodeShomali", DbType:="NVarChar(1000)")>  _
    Public Property MojodeShomali() As String
        Get
            Return Me._MojodeShomali
        End Get
        Set
            If (String.Equals(Me._MojodeShomali, value) = false) Then
                Me.SendPropertyChanging
                Me._MojodeShomali = value
                Me.SendPropertyChanged("MojodeShomali")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BagimandeyeShomali", DbType:="NVarChar(1000)")>  _
    Public Property BagimandeyeShomali() As String
        Get
            Return Me._BagimandeyeShomali
        End Get
        Set
            If (String.Equals(Me._BagimandeyeShomali, value) = false) Then
                Me.SendPropertyChanging
                Me._BagimandeyeShomali = value
                Me.SendPropertyChanged("BagimandeyeShomali")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Shargan", DbType:="NVarChar(1000)")>  _
    Public Property Shargan() As String
        Get
            Return Me._Shargan
        End Get
        Set
            If (String.Equals(Me._Shargan, value) = false) Then
                Me.SendPropertyChanging
                Me._Shargan = value
                Me.SendPropertyChanged("Shargan")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MetrShargi", DbType:="NVarChar(1000)")>  _
    Public Property MetrShargi() As String
        Get
            Return Me._MetrShargi
        End Get
        Set
            If (String.Equals(Me._MetrShargi, value) = false) Then
                Me.SendPropertyChanging
                Me._MetrShargi = value
                Me.SendPropertyChanged("MetrShargi")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MojodeShargi", DbType:="NVarChar(1000)")>  _
    Public Property MojodeShargi() As String
        Get
            Return Me._MojodeShargi
        End Get
        Set
            If (String.Equals(Me._MojodeShargi, value) = false) Then
                Me.SendPropertyChanging
                Me._MojodeShargi = value
                Me.SendPropertyChanged("MojodeShargi")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BagimandeyeShargi", DbType:="NVarChar(1000)")>  _
    Public Property BagimandeyeShargi() As String
        Get
            Return Me._BagimandeyeShargi
        End Get
        Set
            If (String.Equals(Me._BagimandeyeShargi, value) = false) Then
                Me.SendPropertyChanging
                Me._BagimandeyeShargi = value
                Me.SendPropertyChanged("BagimandeyeShargi")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Jonoban", DbType:="NVarChar(1000)")>  _
    Public Property Jonoban() As String
        Get
            Return Me._Jonoban
        End Get
        Set
            If (String.Equals(Me._Jonoban, value) = false) Then
                Me.SendPropertyChanging
                Me._Jonoban = value
                Me.SendPropertyChanged("Jonoban")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MetrJonobi", DbType:="NVarChar(1000)")>  _
    Public Property MetrJonobi() As String
        Get
            Return Me._MetrJonobi
        End Get
        Set
            If (String.Equals(Me._MetrJonobi, value) = false) Then
                Me.SendPropertyChanging
                Me._MetrJonobi = value
                Me.SendPropertyChanged("MetrJonobi")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MojodeJonobi", DbType:="NVarChar(1000)")>  _
    Public Property MojodeJonobi() As String
        Get
            Return Me._MojodeJonobi
        End Get
        Set
            If (String.Equals(Me._MojodeJonobi, value) = false) Then
                Me.SendPropertyChanging
                Me._MojodeJonobi = value
                Me.SendPropertyChanged("MojodeJonobi")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Bagimandeyejonobi", DbType:="NVarChar(1000)")>  _
    Public Property Bagimandeyejonobi() As String
        Get
            Return Me._Bagimandeyejonobi
        End Get
        Set
            If (String.Equals(Me._Bagimandeyejonobi, value) = false) Then
                Me.SendPropertyChanging
                Me._Bagimandeyejonobi = value
                Me.SendPropertyChanged("Bagimandeyejonobi")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Gharban", DbType:="NVarChar(1000)")>  _
    Public Property Gharban() As String
        Get
            Return Me._Gharban
        End Get
        Set
            If (String.Equals(Me._Gharban, value) = false) Then
                Me.SendPropertyChanging
                Me._Gharban = value
                Me.SendPropertyChanged("Gharban")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MetrGharbi", DbType:="NVarChar(1000)")>  _
    Public Property MetrGharbi() As String
        Get
            Return Me._MetrGharbi
        End Get
        Set
            If (String.Equals(Me._MetrGharbi, value) = false) Then
                Me.SendPropertyChanging
                Me._MetrGharbi = value
                Me.SendPropertyChanged("MetrGharbi")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MojodeGharbi", DbType:="NVarChar(1000)")>  _
    Public Property MojodeGharbi() As String
        Get
            Return Me._MojodeGharbi
        End Get
        Set
            If (String.Equals(Me._MojodeGharbi, value) = false) Then
                Me.SendPropertyChanging
                Me._MojodeGharbi = value
                Me.SendPropertyChanged("MojodeGharbi")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_BagimandeyeGharbi", DbType:="NVarChar(1000)")>  _
    Public Property BagimandeyeGharbi() As String
        Get
            Return Me._BagimandeyeGharbi
        End Get
        Set
            If (String.Equals(Me._BagimandeyeGharbi, value) = false) Then
                Me.SendPropertyChanging
                Me._BagimandeyeGharbi = value
                Me.SendPropertyChanged("BagimandeyeGharbi")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_JahatePakh", DbType:="NVarChar(1000)")>  _
    Public Property JahatePakh() As String
        Get
            Return Me._JahatePakh
        End Get
        Set
            If (String.Equals(Me._JahatePakh, value) = false) Then
                Me.SendPropertyChanging
                Me._JahatePakh = value
                Me.SendPropertyChanged("JahatePakh")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MasahatMetr", DbType:="Float")>  _
    Public Property MasahatMetr() As Nullable(Of Double)
        Get
            Return Me._MasahatMetr
        End Get
        Set
            If (Me._MasahatMetr.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MasahatMetr = value
                Me.SendPropertyChanged("MasahatMetr")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MasahateMojod", DbType:="Float")>  _
    Public Property MasahateMojod() As Nullable(Of Double)
        Get
            Return Me._MasahateMojod
        End Get
        Set
            If (Me._MasahateMojod.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MasahateMojod = value
                Me.SendPropertyChanged("MasahateMojod")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_MasahateBagimande", DbType:="Float")>  _
    Public Property MasahateBagimande() As Nullable(Of Double)
        Get
            Return Me._MasahateBagimande
        End Get
        Set
            If (Me._MasahateBagimande.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._MasahateBagimande = value
                Me.SendPropertyChanged("MasahateBagimande")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Tasavir", DbType:="NVarChar(500)")>  _
    Public Property Tasavir() As String
        Get
            Return Me._Tasavir
        End Get
        Set
            If (String.Equals(Me._Tasavir, value) = false) Then
                Me.SendPropertyChanging
                Me._Tasavir = value
                Me.SendPropertyChanged("Tasavir")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Vazeyat", DbType:="Int")>  _
    Public Property Vazeyat() As Nullable(Of Integer)
        Get
            Return Me._Vazeyat
        End Get
        Set
            If (Me._Vazeyat.Equals(value) = false) Then
                Me.SendPropertyChanging
                Me._Vazeyat = value
                Me.SendPropertyChanged("Vazeyat")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fild1", DbType:="NVarChar(1000)")>  _
    Public Property Fild1() As String
        Get
            Return Me._Fild1
        End Get
        Set
            If (String.Equals(Me._Fild1, value) = false) Then
                Me.SendPropertyChanging
                Me._Fild1 = value
                Me.SendPropertyChanged("Fild1")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fild2", DbType:="NVarChar(1000)")>  _
    Public Property Fild2() As String
        Get
            Return Me._Fild2
        End Get
        Set
            If (String.Equals(Me._Fild2, value) = false) Then
                Me.SendPropertyChanging
                Me._Fild2 = value
                Me.SendPropertyChanged("Fild2")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fild3", DbType:="NVarChar(1000)")>  _
    Public Property Fild3() As String
        Get
            Return Me._Fild3
        End Get
        Set
            If (String.Equals(Me._Fild3, value) = false) Then
                Me.SendPropertyChanging
                Me._Fild3 = value
                Me.SendPropertyChanged("Fild3")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_Fild4", DbType:="NVarChar(1000)")>  _
    Public Property Fild4() As String
        Get
            Return Me._Fild4
        End Get
        Set
            If (String.Equals(Me._Fild4, value) = false) Then
                Me.SendPropertyChanging
                Me._Fild4 = value
                Me.SendPropertyChanged("Fild4")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_ShoParvane2", DbType:="NVarChar(50)")>  _
    Public Property ShoParvane2() As String
        Get
            Return Me._ShoParvane2
        End Get
        Set
            If (String.Equals(Me._ShoParvane2, value) = false) Then
                Me.SendPropertyChanging
                Me._ShoParvane2 = value
                Me.SendPropertyChanged("ShoParvane2")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_TarSodoreParvane2", DbType:="NVarChar(10)")>  _
    Public Property TarSodoreParvane2() As String
        Get
            Return Me._TarSodoreParvane2
        End Get
        Set
            If (String.Equals(Me._TarSodoreParvane2, value) = false) Then
                Me.SendPropertyChanging
                Me._TarSodoreParvane2 = value
                Me.SendPropertyChanged("TarSodoreParvane2")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserConfirm", DbType:="NVarChar(250)")>  _
    Public Property UserConfirm() As String
        Get
            Return Me._UserConfirm
        End Get
        Set
            If (String.Equals(Me._UserConfirm, value) = false) Then
                Me.SendPropertyChanging
                Me._UserConfirm = value
                Me.SendPropertyChanged("UserConfirm")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserSmsToken", DbType:="NVarChar(4000)")>  _
    Public Property UserSmsToken() As String
        Get
            Return Me._UserSmsToken
        End Get
        Set
            If (String.Equals(Me._UserSmsToken, value) = false) Then
                Me.SendPropertyChanging
                Me._UserSmsToken = value
                Me.SendPropertyChanged("UserSmsToken")
            End If
        End Set
    End Property
    
    <Global.System.Data.Linq.Mapping.ColumnAttribute(Storage:="_UserConfirmIP", DbType:="NVarChar(250)")>  _
    Public Property UserConfirmIP() As String
        Get
            Return Me._UserConfirmIP
        End Get
        Set
            If (String.Equals(Me._UserConfirmIP, value) = false) Then
                Me.SendPropertyChanging
                Me._UserConfirmIP = value
                Me.SendPropertyChanged("UserConfirmIP")
            End If
        End Set
    End Property
    
    Protected Overridable Sub SendPropertyChanging()
        If ((Not (Me.PropertyChangingEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub
    
    Protected Overridable Sub SendPropertyChanged(propertyName As [String])
        If ((Not (Me.PropertyChangedEvent) Is Nothing)  _
                    = true) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
