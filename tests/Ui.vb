Imports System.Reflection
Imports System.Threading
Imports ElreFen

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test as the program runs behind its licence check: on one UI thread of its own, with
''' fresh forms, fresh module variables and a temporary working folder. Message boxes and folder
''' dialogs that a job opens are answered from queues and their texts kept.
''' </summary>
Friend Class Ui
    Public Shared Folder As String
    Public Shared ReadOnly Messages As New List(Of String)
    Public Shared ReadOnly Answers As New Queue(Of DialogResult)
    Public Shared ReadOnly Folders As New Queue(Of String)

    Public Shared ReadOnly Property Forms As Global.ElreFen.My.MyProject.MyForms
        Get
            Return Global.ElreFen.My.MyProject.Forms
        End Get
    End Property

    Public Shared Sub Run(ByVal body As Action)
        Folder = Path.Combine(Path.GetTempPath(), "elrefen-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        Environment.CurrentDirectory = Folder
        File.Delete(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MRU.dat"))
        Environment.SetEnvironmentVariable("WORD_DOCUMENT", Nothing)
        Messages.Clear()
        Answers.Clear()
        Folders.Clear()
        GetType(moduleVariables).TypeInitializer.Invoke(Nothing, Nothing)
        moduleVariables.openErrorPage = False
        Dim failure As Exception = Nothing
        Dim thread As New Thread(
            Sub()
                Dim timer As New Windows.Forms.Timer With {.Interval = 50}
                AddHandler timer.Tick, AddressOf AnswerDialogs
                timer.Start()
                Try
                    body()
                Catch ex As Exception
                    failure = ex
                End Try
                timer.Stop()
                For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
                    form.Dispose()
                Next
            End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' Runs frmstartup's Load, which loads the settings; its Shown, the licence check, is left out.
    ''' </summary>
    Public Shared Sub LoadSettings()
        Raise(Forms.frmstartup, "OnLoad", EventArgs.Empty)
    End Sub

    Public Shared Sub Pump(Optional ByVal milliseconds As Integer = 200)
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        Do While Date.Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    Public Shared Function OpenForm(ByVal name As String) As Form
        Return Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Name = name And f.Visible)
    End Function

    ''' <summary>
    ''' Raises a control's event as a user's action would, through its protected On... method.
    ''' </summary>
    Public Shared Sub Raise(ByVal target As Object, ByVal method As String, ByVal args As EventArgs)
        Dim found As MethodInfo = target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {args.GetType()}, Nothing)
        found.Invoke(target, {args})
    End Sub

    ''' <summary>
    ''' Types text into a grid cell and leaves it, as a user does.
    ''' </summary>
    Public Shared Sub Type(ByVal table As DataGridView, ByVal column As String, ByVal row As Integer, ByVal text As String)
        table.CurrentCell = table.Item(column, row)
        table.BeginEdit(True)
        table.EditingControl.Text = text
        table.EndEdit()
        Pump(50)
    End Sub

    ''' <summary>
    ''' What the stand-in Word reports on standard error while the action runs.
    ''' </summary>
    Public Shared Function WordReport(ByVal action As Action) As String
        Dim report As New StringWriter()
        Dim standardError As TextWriter = Console.Error
        Console.SetError(report)
        Try
            action()
        Finally
            Console.SetError(standardError)
        End Try
        Return report.ToString()
    End Function

    Public Shared Function Write(ByVal name As String, ByVal text As String) As String
        Dim file As String = Path.Combine(Folder, name)
        IO.File.WriteAllText(file, text)
        Return file
    End Function

    ''' <summary>
    ''' Writes a current Settings.txt: the backup fields given, every other option at its default,
    ''' both lists in the working folder, then the project lines, by default the Space list there.
    ''' </summary>
    Public Shared Sub WriteSettings(Optional ByVal projects As String = Nothing, Optional ByVal backup As String = "False><NotDefined")
        Write("Settings.txt", "version,4.50.0.0" & vbCrLf & backup & "><><><True><True><True><True><None><True><abbreviations><False><False><False><False" & vbCrLf &
              "True><" & Folder & vbCrLf & "True><" & Folder & vbCrLf & "True" & vbCrLf & If(projects, "Space><1><" & Folder))
    End Sub

    Public Shared Function Read(ByVal name As String) As String
        Return IO.File.ReadAllText(Path.Combine(Folder, name))
    End Function

    ''' <summary>
    ''' Process.Start runs a page's address as a program path when it finds one there, so a script
    ''' at that path in the working folder records that the page was opened.
    ''' </summary>
    Public Shared Sub ExpectPage(ByVal url As String)
        Dim file As String = Path.Combine(Folder, url.Replace("//", "/"))
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        IO.File.WriteAllText(file, "#!/bin/sh" & vbLf & "echo ""$0"" >> """ & Path.Combine(Folder, "opened.txt") & """" & vbLf)
        Process.Start("chmod", "+x """ & file & """").WaitForExit()
    End Sub

    Public Shared Function PageOpened() As String
        Dim until As Date = Date.Now.AddSeconds(5)
        Do Until IO.File.Exists(Path.Combine(Folder, "opened.txt")) Or Date.Now > until
            Pump(50)
        Loop
        Return If(IO.File.Exists(Path.Combine(Folder, "opened.txt")), Read("opened.txt").Trim(), "")
    End Function

    Private Shared Sub AnswerDialogs(ByVal sender As Object, ByVal e As EventArgs)
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
            Dim kind As String = form.GetType().Name
            If kind = "MessageBoxForm" Then
                Messages.Add(CStr(form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)))
                form.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.OK)
            ElseIf kind = "DialogForm" Then
                Dim dialog As Object = form.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)
                If TypeOf dialog Is FolderBrowserDialog And Folders.Count > 0 Then
                    CType(dialog, FolderBrowserDialog).SelectedPath = Folders.Dequeue()
                    form.DialogResult = DialogResult.OK
                Else
                    form.DialogResult = DialogResult.Cancel
                End If
            End If
        Next
    End Sub
End Class
