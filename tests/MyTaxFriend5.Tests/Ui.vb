Imports System.Threading

''' <summary>
''' One UI thread for all tests (the program keeps its state in modules and default form
''' instances). Actions run on it through Invoke; dialogs that the program opens (MsgBox,
''' InputBox, its own forms) are found in Application.OpenForms and answered from the test thread.
''' </summary>
Public Module Ui
    Private Marshal As Control
    Private ReadOnly Ready As New ManualResetEventSlim(False)

    Private Sub Start()
        If Marshal IsNot Nothing Then Exit Sub
        Dim t As New Thread(Sub()
                                ' An exception that a program's handler lets out is printed, and the UI thread goes on.
                                Application.SetUnhandledExceptionMode(UnhandledExceptionMode.CatchException)
                                AddHandler Application.ThreadException, Sub(s, e) Console.WriteLine("UI thread: " & e.Exception.ToString())
                                Marshal = New Control()
                                Marshal.CreateControl()
                                Dim h = Marshal.Handle
                                Ready.Set()
                                Application.Run()
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Ready.Wait()
    End Sub

    ''' <summary>Runs f on the UI thread and waits for it (f must not open a modal dialog).</summary>
    Public Function Run(Of T)(f As Func(Of T)) As T
        Start()
        Return CType(Marshal.Invoke(f), T)
    End Function

    Public Sub Run(a As Action)
        Start()
        Marshal.Invoke(a)
    End Sub

    ''' <summary>Starts a on the UI thread without waiting (for actions that open modal dialogs).</summary>
    Public Sub Post(a As Action)
        Start()
        Marshal.BeginInvoke(a)
    End Sub

    ''' <summary>Waits until an open form fits, and returns it (Nothing after the timeout).</summary>
    Public Function WaitForm(fits As Func(Of Form, Boolean), Optional seconds As Integer = 20) As Form
        Dim until = DateTime.Now.AddSeconds(seconds)
        Do While DateTime.Now < until
            Dim found = Run(Function() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso fits(f)))
            If found IsNot Nothing Then Return found
            Thread.Sleep(100)
        Loop
        Return Nothing
    End Function

    ''' <summary>Waits for a message box (or input box) whose text holds part, and answers it.</summary>
    Public Function Answer(part As String, result As DialogResult, Optional input As String = Nothing, Optional seconds As Integer = 20) As Boolean
        Dim box = WaitForm(Function(f) (f.Text & " " & AllText(f)).Contains(part), seconds)
        If box Is Nothing Then Return False
        Run(Sub()
                If input IsNot Nothing Then
                    Controls(box).OfType(Of TextBox)().First().Text = input
                    Dim okButton = Controls(box).OfType(Of Button)().FirstOrDefault(Function(b) b.DialogResult = DialogResult.OK OrElse b.Text.Replace("&", "").ToUpper() = "OK")
                    If okButton IsNot Nothing Then okButton.PerformClick() : Exit Sub
                End If
                box.DialogResult = result
            End Sub)
        Return True
    End Function

    Private ReadOnly ModuleFields As Reflection.FieldInfo() = GetType(MyTaxFriendModule).GetFields(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static)

    ''' <summary>The program module's fields as they are now (its lists copied), for PutBackModule after a test.</summary>
    Public Function SaveModule() As Object()
        Return ModuleFields.Select(Function(x) If(TypeOf x.GetValue(Nothing) Is IList AndAlso Not x.FieldType.IsArray, New ArrayList(CType(x.GetValue(Nothing), IList)), x.GetValue(Nothing))).ToArray()
    End Function

    ''' <summary>Puts the module's fields back as SaveModule found them; a list keeps its instance, with the saved items.</summary>
    Public Sub PutBackModule(saved As Object())
        For i = 0 To ModuleFields.Length - 1
            If TypeOf saved(i) Is ArrayList Then
                Dim l = CType(ModuleFields(i).GetValue(Nothing), IList) : l.Clear()
                For Each x In CType(saved(i), ArrayList) : l.Add(x) : Next
            ElseIf Not ModuleFields(i).IsInitOnly Then
                ModuleFields(i).SetValue(Nothing, saved(i))
            End If
        Next
    End Sub

    ''' <summary>Where the system's opener of the test run (tests/opener/xdg-open, first on its PATH) records its targets.</summary>
    Public ReadOnly OpenerLog As String = If(Environment.GetEnvironmentVariable("MTF_OPENED"), "/tmp/mtf-opened.txt")

    ''' <summary>Waits until the opener was given a target that holds part (a path with slashes), and returns it;
    ''' what it recorded up to there is taken.</summary>
    Public Function Opened(part As String, Optional seconds As Integer = 10) As String
        Dim log = OpenerLog, until = DateTime.Now.AddSeconds(seconds)
        Do While DateTime.Now < until
            Dim lines = If(IO.File.Exists(log), IO.File.ReadAllLines(log), {})
            Dim hit = Array.FindIndex(lines, Function(l) l.Contains(part))
            If hit >= 0 Then
                IO.File.WriteAllLines(log, lines.Skip(hit + 1))
                Return lines(hit)
            End If
            Thread.Sleep(100)
        Loop
        Return Nothing
    End Function

    ''' <summary>Cancels every modal dialog still open (a failed test must not block the next one).</summary>
    Public Sub CloseDialogs()
        For i As Integer = 1 To 20
            Dim open = Run(Function() Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible))
            If open Is Nothing Then Exit Sub
            Run(Sub() open.DialogResult = DialogResult.Cancel)
            Thread.Sleep(200)
        Next
    End Sub

    Public Function Controls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Controls(x)))
    End Function

    Private Function AllText(f As Form) As String
        ' Mono's message box draws its text itself: the text is in a field of the form.
        Dim drawn = f.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f)))
        Return String.Join(" ", Controls(f).Select(Function(c) c.Text).Concat(drawn))
    End Function
End Module

''' <summary>Every test class of the program derives from this: all run in one collection, on the one
''' UI thread, and a dialog that a failed test left open is cancelled after it.</summary>
<Collection("Program")>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Public Sub New()
        IO.File.Delete(Ui.OpenerLog) ' what the opener was given starts anew
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.CloseDialogs()
    End Sub
End Class
