' Binds a host form's controls to data objects by delegating to BinderObject. Callers set
' FormObject first. The show, reset and modify methods then hand that form's Controls collection
' to a BinderObject created for each call from the application's startup folder. The list methods
' fill BindingSource objects and keep the last result in CurrentDataContext.
' ChangeReadOnlyComponnets toggles editability across a control tree through reflection.
Imports DataAccessLayer
Imports System.Reflection
Imports System.Windows.Forms
Imports Persia
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Partial Public Class SelnoFenBinderControls
    Private _FrmObject As Form
    Private _AssemblyFilePath As String
    Private _CurrentDataContext As Object
    Public Property FormObject() As Form
        Get
            Return _FrmObject
        End Get
        Set(ByVal Value As Form)
            _FrmObject = Value
        End Set
    End Property
    ''' <summary>
    ''' The stored path is overwritten with Application.StartupPath by Load and by most public
    ''' methods, so a value set here lasts only until then.
    ''' </summary>
    Public Property AssemblyPath() As String
        Get
            Return _AssemblyFilePath
        End Get
        Set(ByVal Value As String)
            _AssemblyFilePath = Value
        End Set
    End Property

    Public Property CurrentDataContext() As Object
        Get
            Return _CurrentDataContext
        End Get
        Set(ByVal value As Object)
            _CurrentDataContext = value
        End Set
    End Property

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' A Nothing object clears the form's controls through ResetContainer; otherwise the object's
    ''' values are shown with the flag False.
    ''' </summary>
    Public Sub ShowInControls(ByVal Pobject As Object)
        Try

            _AssemblyFilePath = Application.StartupPath
            Dim binder As New BinderObject(_AssemblyFilePath)
            If Pobject IsNot Nothing Then
                binder.ShowInControl(_FrmObject.Controls, Pobject, False)
            Else
                binder.ResetContainer(_FrmObject.Controls)
            End If

        Catch ex As Exception

            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Unlike ShowInControls, a Nothing object does nothing here, and a non-null object goes to
    ''' ShowInControl with the flag True.
    ''' </summary>
    Public Sub ResetControls(ByVal Pobject As Object)

        Try

            If IsNothing(Pobject) Then
                Exit Sub
            End If
            _AssemblyFilePath = Application.StartupPath
            Dim binder As New BinderObject(_AssemblyFilePath)
            binder.ShowInControl(_FrmObject.Controls, Pobject, True)

        Catch ex As Exception

            Throw ex
        End Try
    End Sub
    Public Sub ModifyObject(ByRef Pobject As Object)
        Try

            _AssemblyFilePath = Application.StartupPath
            Dim binder As New BinderObject(_AssemblyFilePath)
            binder.Modify(_FrmObject.Controls, Pobject)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Public Sub ModifyObject(ByRef Pobject As Object, ByVal IDvalue As Object)
        Try

            _AssemblyFilePath = Application.StartupPath
            Dim binder As New BinderObject(_AssemblyFilePath)
            binder.Modify(_FrmObject.Controls, Pobject)
            ' ID is set late-bound after Modify, so the object must expose a writable ID member,
            ' and the value given here replaces any ID that Modify wrote.
            Pobject.ID = IDvalue
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Public Sub RefreshList(ByRef BindingSourceControl As BindingSource)
        Try

            ' This overload does not reset the path first; it uses whatever is stored, whether
            ' from Load, from AssemblyPath or from an earlier call.
            Dim binder As New BinderObject(_AssemblyFilePath)
            _CurrentDataContext = binder.RefreshData(BindingSourceControl)
            If _CurrentDataContext Is Nothing Then Throw New Exception("آبجكت خالي" & "Line:83")

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Public Sub RefreshList(ByRef BindingSourceControls As BindingSource())
        Try

            _AssemblyFilePath = Application.StartupPath
            Dim binder As New BinderObject(_AssemblyFilePath)
            ' CurrentDataContext ends up holding the last source's result. The first source that
            ' yields Nothing stops the loop with an exception and leaves the later sources
            ' untouched.
            For Each BindingSrc As BindingSource In BindingSourceControls
                _CurrentDataContext = binder.RefreshData(BindingSrc)
                If _CurrentDataContext Is Nothing Then Throw New Exception("آبجكت خالي" & "Line:102")
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Public Sub GetList(ByRef BindingSourceControl As BindingSource, ByVal ID As Object)
        Try

            _AssemblyFilePath = Application.StartupPath
            Dim binder As New BinderObject(_AssemblyFilePath)
            _CurrentDataContext = binder.GetList(BindingSourceControl, ID)

        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub SelnoFenBinderControls_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _AssemblyFilePath = Application.StartupPath
    End Sub

    ''' <summary>
    ''' Container is late-bound, so anything with a Controls collection of Control items works.
    ''' </summary>
    Public Sub ChangeReadOnlyComponnets(ByRef Container As Object, ByVal Enable As Boolean)
        Try
            Dim obj As Object

            For Each item As Control In Container.Controls
                ' Containers recurse, except those whose type is named TextEdit, which are handled
                ' as a single editable control.
                If item.HasChildren = True And item.GetType().Name <> "TextEdit" Then
                    obj = item
                    ChangeReadOnlyComponnets(obj, Enable)
                    item = CType(obj, Control)

                Else 'بعضي از كنترلها به جاي خاصيت فوق خاصيت ديگري دارند
                    ' در نتيجه بايستي اين گزينها در اين قسمت گنجانده شوند
                    Dim RCProperty As PropertyInfo = item.GetType.GetProperties.Where(Function(x) x.Name = "ReadOnly").FirstOrDefault
                    If Not IsNothing(RCProperty) Then
                        RCProperty.SetValue(item, Not Enable, Nothing)
                    Else
                        RCProperty = item.GetType.GetProperties.Where(Function(x) x.Name = "ReadOnlyCombo").FirstOrDefault
                        If Not IsNothing(RCProperty) Then
                            RCProperty.SetValue(item, Not Enable, Nothing)
                        Else
                            RCProperty = item.GetType.GetProperties.Where(Function(x) x.Name = "Enabled").FirstOrDefault
                            If Not IsNothing(RCProperty) Then
                                RCProperty.SetValue(item, Enable, Nothing)
                            Else

                            End If
                        End If
                    End If


                End If
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub




End Class
