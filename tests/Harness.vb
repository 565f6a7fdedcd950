Imports System.IO
Imports System.Reflection
Imports AlignmentDialog

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A work folder laid out as the CAD lays it out (the .dat files and the stand-in's JWC_TEMP),
''' and the program's form started in it as the program starts it: My.Forms' default instance.
''' </summary>
Friend Class Work
    Implements IDisposable

    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "jww-" & Guid.NewGuid().ToString("N"))
    Public Form As MainForm

    Public Sub New()
        Dim here As String = Path.GetDirectoryName(GetType(Work).Assembly.Location)
        Directory.CreateDirectory(Folder)
        For Each name As String In New String() {"文字種.dat", "諸条件.dat", "著作権など.dat"}
            File.Copy(Path.Combine(here, name), FilePath(name))
        Next
        File.Copy(Path.Combine(here, "JWC_TEMP.txt"), FilePath("JWC_TEMP.txt"))
        File.Copy(Path.Combine(here, "JWC_TEMP.txt"), FilePath("JWC_TEMP_Copy.txt"))
        ' Entry 9 naming this folder keeps the file's settings; another folder resets them.
        SetCondition(9, Folder)
    End Sub

    Public Function FilePath(ByVal name As String) As String
        Return Path.Combine(Folder, name)
    End Function

    Public Function Lines(ByVal name As String) As String()
        Return File.ReadAllLines(FilePath(name))
    End Function

    ''' <summary>Sets entry n ("n name=value") of 諸条件.dat.</summary>
    Public Sub SetCondition(ByVal n As Integer, ByVal value As String)
        Dim text As String() = Lines("諸条件.dat")
        For i As Integer = 0 To text.Length - 1
            If text(i).StartsWith("""" & n & " ") Then text(i) = text(i).Substring(0, text(i).IndexOf("=") + 1) & value & """"
        Next
        File.WriteAllLines(FilePath("諸条件.dat"), text)
    End Sub

    Public Function Start() As MainForm
        Directory.SetCurrentDirectory(Folder)
        My.MyProject.Forms.MainForm = Nothing
        Form = My.MyProject.Forms.MainForm
        Form.Show()
        Application.DoEvents()
        Return Form
    End Function

    ''' <summary>Pastes text through 表に貼付け and returns the titles of the messages it showed.</summary>
    Public Function Paste(ByVal text As String) As List(Of String)
        Clipboard.SetText(text)
        Return Messages(Sub() Form.PasteButton.PerformClick())
    End Function

    ''' <summary>jwwに作表's steps before End; returns JWC_TEMP.txt.</summary>
    Public Function Draw() As String()
        ReDim RecordStore.Records(AppState.LastColumnIndex)
        Invoke("WriteDrawingFile")
        Return Lines("JWC_TEMP.txt")
    End Function

    Public Function Invoke(ByVal name As String, ParamArray args() As Object) As Object
        Return GetType(MainForm).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Form, args)
    End Function

    ''' <summary>
    ''' The jobs that end in End would end the test run, so they run in a child: AppTests.exe
    ''' in this folder, pressing the named controls. Returns what the child printed.
    ''' </summary>
    Public Function RunChild(ByVal clipboardText As String, ParamArray controls() As String) As String
        If clipboardText IsNot Nothing Then File.WriteAllText(FilePath("clip.txt"), clipboardText)
        Dim info As New ProcessStartInfo("mono", """" & GetType(Work).Assembly.Location & """ " & String.Join(" ", controls))
        info.WorkingDirectory = Folder : info.UseShellExecute = False : info.RedirectStandardOutput = True
        Dim child As Process = Process.Start(info)
        If Not child.WaitForExit(60000) Then child.Kill()
        Return child.StandardOutput.ReadToEnd()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The form's closing runs the program's exit (and End) while ExitMode is 終了No.
        AppState.ExitMode = ""
        My.MyProject.Forms.MainForm = Nothing
        Directory.SetCurrentDirectory(Path.GetTempPath())
        Directory.Delete(Folder, True)
    End Sub

    ''' <summary>Runs action; each message box it shows is closed and its title kept.</summary>
    Public Shared Function Messages(ByVal action As Action) As List(Of String)
        Dim titles As New List(Of String)
        Dim timer As New Timer() With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If Not TypeOf open Is MainForm Then titles.Add(open.Text) : open.Close()
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return titles
    End Function

End Class

''' <summary>
''' The child process: starts the program as its own start does, and once the window is up puts
''' clip.txt on the clipboard and presses each named control (a button is clicked, a radio
''' checked, Close closes the window). Prints each message's title and the control with focus.
''' </summary>
Module ChildProcess

    Private controls As String()

    Sub Main(ByVal args As String())
        controls = args
        AddHandler Application.Idle, AddressOf Press
        GetType(MainForm).Assembly.EntryPoint.Invoke(Nothing, New Object() {New String() {}})
    End Sub

    Private Sub Press(ByVal sender As Object, ByVal e As EventArgs)
        Dim form As MainForm = Application.OpenForms.OfType(Of MainForm).FirstOrDefault()
        If form Is Nothing OrElse Not form.Visible Then Return
        RemoveHandler Application.Idle, AddressOf Press
        If File.Exists("clip.txt") Then Clipboard.SetText(File.ReadAllText("clip.txt"))
        For Each name As String In controls
            Dim control As Control = If(name = "Close", Nothing, form.Controls.Find(name, True)(0))
            For Each title As String In Work.Messages(Sub()
                                                          If control Is Nothing Then
                                                              form.Close()
                                                          ElseIf TypeOf control Is RadioButton Then
                                                              DirectCast(control, RadioButton).Checked = True
                                                          Else
                                                              DirectCast(control, Button).PerformClick()
                                                          End If
                                                      End Sub)
                Console.WriteLine(title)
            Next
        Next
        Console.WriteLine("focus " & form.ActiveControl.Name)
        Console.Out.Flush()
        form.Close()
    End Sub

End Module
