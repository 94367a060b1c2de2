Imports System.Reflection
Imports System.Threading

''' <summary>
''' Drives the VB example's forms on the test's thread as a user would: typed text, clicks and
''' the dialogs that open. The forms' controls are private, so they are reached by name.
''' </summary>
Public NotInheritable Class FormDriver
    Implements IDisposable

    Const Members As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance
    Private ReadOnly _previous As SynchronizationContext = SynchronizationContext.Current
    Public ReadOnly Form As Form
    ''' <summary>Each text the status label showed, in order.</summary>
    Public ReadOnly Statuses As New List(Of String)

    Shared Sub New()
        ' VideoConverter looks for its plug-in folder beside the entry assembly. The test run's
        ' domain has none, so this test program, built beside that folder, becomes it.
        If Assembly.GetEntryAssembly() Is Nothing Then
            AppDomain.CurrentDomain.ExecuteAssembly(GetType(FormDriver).Assembly.Location)
        End If
    End Sub

    Public Shared Sub Main()
    End Sub

    Public Sub New(form As Form)
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Me.Form = form
        form.Show()
        Dim status = Control("lblStatus")
        AddHandler status.TextChanged, Sub() Statuses.Add(status.Text)
        Application.DoEvents()
    End Sub

    ''' <summary>A field, or a WithEvents control (a property in VB), by name.</summary>
    Public Shared Function Member(owner As Object, name As String) As Object
        Dim prop = owner.GetType().GetProperty(name, Members)
        If prop IsNot Nothing Then Return prop.GetValue(owner)
        Return owner.GetType().GetField(name, Members).GetValue(owner)
    End Function

    Public Function Control(name As String) As Control
        Return CType(Member(Form, name), Control)
    End Function

    Default Public Property Item(name As String) As String
        Get
            Return Control(name).Text
        End Get
        Set(value As String)
            Control(name).Text = value
        End Set
    End Property

    Public Sub Click(button As String)
        CType(Control(button), Button).PerformClick()
    End Sub

    ''' <summary>The ffmpeg or ffprobe process of the converter that the form holds.</summary>
    Public Function Tool() As Process
        Return CType(Member(Member(Member(Form, "_CSVideoConverter"), "_CSCommand"), "_process"), Process)
    End Function

    Public Shared Function PumpUntil(done As Func(Of Boolean), Optional seconds As Double = 60) As Boolean
        Dim watch = Stopwatch.StartNew()
        While Not done()
            If watch.Elapsed.TotalSeconds > seconds Then Return False
            Application.DoEvents()
            Thread.Sleep(20)
        End While
        Return True
    End Function

    ''' <summary>From inside the next modal loop, hands each open form to handle until it returns True.</summary>
    Public Shared Sub OnDialog(handle As Func(Of Form, Boolean))
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each f In Application.OpenForms.Cast(Of Form)().ToArray()
                    If timer.Enabled AndAlso handle(f) Then timer.Stop()
                Next
            End Sub
        timer.Start()
    End Sub

    ''' <summary>Answers the next Open dialog with the file.</summary>
    Public Shared Sub ChooseFile(path As String)
        OnDialog(Function(f)
                     If f.GetType().Name <> "DialogForm" Then Return False
                     f.Controls.OfType(Of ComboBox)().Where(Function(c) c.GetType() Is GetType(ComboBox)).OrderBy(Function(c) c.Top).First().Text = path
                     f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                     Return True
                 End Function)
    End Sub

    ''' <summary>Closes the next message box; the result gives its text once it has shown.</summary>
    Public Shared Function NextMessage() As Func(Of String)
        Dim text As String = Nothing
        OnDialog(Function(f)
                     If f.GetType().Name <> "MessageBoxForm" Then Return False
                     text = CStr(Member(f, "msgbox_text"))
                     f.Close()
                     Return True
                 End Function)
        Return Function() text
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Close()
        Form.Dispose()
        Application.DoEvents()
        SynchronizationContext.SetSynchronizationContext(_previous)
    End Sub
End Class
