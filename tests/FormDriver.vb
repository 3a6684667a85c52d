Imports System.Reflection
Imports System.Runtime.InteropServices

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the real form under Mono, reaches its private controls and fields by reflection, and
''' answers its file dialogs and message boxes from a timer, as a user would.
''' </summary>
Public Class FormDriver
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    Public ReadOnly Form As New QuaveNix.setup()
    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    Private ReadOnly answers As New Queue(Of String)
    Private WithEvents timer As New Timer With {.Interval = 50}

    Sub New()
        IO.Directory.CreateDirectory(Folder)
    End Sub

    ''' <summary>Copies the test data file into this test's folder, with each given text replaced by the next.</summary>
    Function Source(ByVal ParamArray changes As String()) As String
        Dim text As String = IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", "zendatia.asm"))
        For i As Integer = 0 To changes.Length - 2 Step 2
            Assert.Contains(changes(i), text)
            text = text.Replace(changes(i), changes(i + 1))
        Next
        Dim path As String = IO.Path.Combine(Folder, "zendatia.asm")
        IO.File.WriteAllText(path, text)
        Return path
    End Function

    ''' <summary>A control or a field of the form by its name.</summary>
    Function [Get](Of T)(ByVal name As String) As T
        Dim field As FieldInfo = GetType(QuaveNix.setup).GetField("_" & name, Flags)
        If field Is Nothing Then field = GetType(QuaveNix.setup).GetField(name, Flags)
        Return CType(field.GetValue(Form), T)
    End Function

    ''' <summary>Queues the path typed into the next file dialog that opens.</summary>
    Sub Answer(ByVal path As String)
        answers.Enqueue(path)
    End Sub

    ''' <summary>Loads a source through the button "Konfiguration laden".</summary>
    Sub Load(ByVal path As String)
        Answer(path)
        [Get](Of Button)("Button3").PerformClick()
    End Sub

    ''' <summary>Saves through the button "Konfiguration speichern", or the control named by via,
    ''' and returns the saved text.</summary>
    Function Save(ByVal name As String, Optional ByVal via As String = "Button4") As String
        Dim path As String = IO.Path.Combine(Folder, name)
        Answer(path)
        [Get](Of Object)(via).PerformClick()
        Return IO.File.ReadAllText(path)
    End Function

    ''' <summary>Shows the form, runs work once it is up, closes it and rethrows what work threw.</summary>
    Sub Run(ByVal work As Action)
        Dim failure As Exception = Nothing
        AddHandler Form.Shown, Sub()
                                   timer.Start()
                                   Try
                                       work()
                                   Catch ex As Exception
                                       failure = ex
                                   End Try
                                   timer.Stop()
                                   Form.Close()
                               End Sub
        Application.Run(Form)
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    <DllImport("libc")>
    Private Shared Function dup(ByVal fd As Integer) As Integer
    End Function

    <DllImport("libc")>
    Private Shared Function dup2(ByVal oldfd As Integer, ByVal newfd As Integer) As Integer
    End Function

    ''' <summary>Runs work with this process's standard output going to a file, where the programs
    ''' that the program starts write too, and returns what was written.</summary>
    Function Output(ByVal work As Action) As String
        Dim path As String = IO.Path.Combine(Folder, "stdout.txt")
        Dim saved As Integer = dup(1)
        Using file As IO.FileStream = IO.File.Create(path)
            dup2(file.SafeFileHandle.DangerousGetHandle().ToInt32(), 1)
            Try
                work()
            Finally
                dup2(saved, 1)
            End Try
        End Using
        Return IO.File.ReadAllText(path)
    End Function

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
            If open.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(open.GetType().GetField("msgbox_text", Flags).GetValue(open)))
                open.Close()
            End If
        Next
        For Each dialog As FileDialog In {[Get](Of FileDialog)("OpenFileDialog1"), [Get](Of FileDialog)("SaveFileDialog1")}
            Dim window As Form = CType(GetType(CommonDialog).GetField("form", Flags).GetValue(dialog), Form)
            If window IsNot Nothing AndAlso window.Visible AndAlso answers.Count > 0 Then
                CType(GetType(FileDialog).GetField("fileNameComboBox", Flags).GetValue(dialog), ComboBox).Text = answers.Dequeue()
                CType(GetType(FileDialog).GetField("openSaveButton", Flags).GetValue(dialog), Button).PerformClick()
            End If
        Next
    End Sub
End Class
