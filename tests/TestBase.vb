Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports FensaTia

' Each test opens the six databases fresh, made from the shipped schemas in a folder of its own.
Public MustInherit Class TestBase
    Implements IDisposable
    Protected ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "fensatia-" & Guid.NewGuid().ToString("N"))
    ' What the message and input boxes shown during the test said, in order.
    Protected ReadOnly Shown As New List(Of String)
    Private ReadOnly Answers As New Queue(Of String)
    Private WithEvents Answerer As New System.Windows.Forms.Timer With {.Interval = 50}
    ' Mono's libgdiplus is not safe against the finalizer thread freeing fonts and regions while the
    ' test's thread draws: now and then a run died in a native double free. So the finalizer thread is
    ' held for the length of each test and finalizes only between tests, while the test's thread waits.
    Private Shared ReadOnly Gate As New ManualResetEvent(True)
    Private Shared ReadOnly Held As New AutoResetEvent(False)

    Private Class FinalizerHold
        Protected Overrides Sub Finalize()
            Held.Set()
            Gate.WaitOne(TimeSpan.FromMinutes(1))
        End Sub
    End Class

    Protected Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-GB")
        Directory.CreateDirectory(Folder)
        OpenDatabases(Folder)
        ReleaseFinalizer()
        Gate.Reset()
        Do
            MakeHold()
            GC.Collect()
        Loop Until Held.WaitOne(200)
    End Sub

    Private Shared Sub MakeHold()
        Dim o As New FinalizerHold
    End Sub

    Private Shared Sub ReleaseFinalizer()
        Gate.Set()
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

    ' Answers the next message and input boxes in order, as a user would: the text of the button to
    ' press ("Yes", "No", "OK") for a message box, the text to type for an input box. A box with no
    ' answer left gets OK, No or Cancel.
    Protected Sub Answer(ParamArray sAnswers() As String)
        For Each s As String In sAnswers
            Answers.Enqueue(s)
        Next
        Answerer.Start()
    End Sub

    Private Sub Answerer_Tick(sender As Object, e As EventArgs) Handles Answerer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If Not f.Modal Then Continue For
            Dim sAnswer As String = If(Answers.Count > 0, Answers.Dequeue(), Nothing)
            Dim oText As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim oBox As TextBox = f.Controls.OfType(Of TextBox).FirstOrDefault()
            Shown.Add(f.Text & ": " & If(oText Is Nothing, String.Join(" ", f.Controls.OfType(Of Label).Select(Function(l) l.Text)), CStr(oText.GetValue(f))))
            If oBox IsNot Nothing AndAlso sAnswer IsNot Nothing Then
                oBox.Text = sAnswer
                sAnswer = "OK"
            End If
            Dim oButtons = f.Controls.OfType(Of Button).ToList()
            Dim oPress As Button = oButtons.FirstOrDefault(Function(b) b.Text.Replace("&", "") = sAnswer)
            If oPress Is Nothing Then oPress = oButtons.FirstOrDefault(Function(b) {"OK", "No", "Cancel"}.Contains(b.Text.Replace("&", "")))
            oPress.PerformClick()
        Next
    End Sub

    ' Opens a form as the program's menus do: a child of the main window, which is shown first.
    Protected Function ShowChild(Of T As Form)(ByVal f As T) As T
        FensaTia.My.MyProject.Forms.MDIParent1.Show()
        f.MdiParent = FensaTia.My.MyProject.Forms.MDIParent1
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Answerer.Stop()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If Not TypeOf f Is MDIParent1 Then f.Dispose()
        Next
        ReleaseFinalizer()
        Try
            Directory.Delete(Folder, True)
        Catch
        End Try
    End Sub
End Class
