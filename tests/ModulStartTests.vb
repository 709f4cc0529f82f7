Imports System.IO
Imports System.IO.Compression
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The ModulStart members are called unqualified and read the default form. That form is one
''' instance shared by every test, so each test sets the radio buttons it relies on.
''' </summary>
Public Class ModulStartTests
    Implements IDisposable

    'Форма по умолчанию, которую читает ModulStart
    Private ReadOnly Form As FormRMS = Global.ReversMoveSettings.My.MyProject.Forms.FormRMS
    ''' <summary>
    ''' xUnit makes a new class instance per test, so each test gets its own random folder under the
    ''' temp path.
    ''' </summary>
    Private ReadOnly Temp As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(Temp)
        ' With XDG_CONFIG_HOME pointed at Temp, GetFolderPath resolves inside it, as the paths
        ' asserted below show, and real settings are left untouched.
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Temp)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The recursive delete removes the settings folders and archives the test created.
        Directory.Delete(Temp, True)
    End Sub

    'Запускает SubStart, как кнопка «Старт»: в диалоге выбирает PutZip, сообщения записывает и закрывает ответом «Да»
    Private Function RunSubStart(PutZip As String) As List(Of String)
        Dim Messages As New List(Of String)
        Dim Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        Form.Show()
        ' A Windows Forms timer ticks on the UI thread even while SubStart waits in a modal
        ' dialog. Every 200 ms it answers whatever dialog is open at that moment.
        Using Answer As New Timer With {.Interval = 200}
            AddHandler Answer.Tick,
                Sub()
                    For Each Open As Form In Application.OpenForms.Cast(Of Form)().ToList()
                        ' Message boxes are found by type name, and their text is read from a
                        ' private field by reflection. Setting DialogResult to Yes closes the
                        ' modal box.
                        If Open.GetType().Name = "MessageBoxForm" Then
                            Messages.Add(CStr(Open.GetType().GetField("msgbox_text", Flags).GetValue(Open)))
                            Open.DialogResult = DialogResult.Yes
                        ElseIf Open IsNot Form Then
                            ' Any other form besides the main one is taken as the file dialog: the
                            ' save dialog when Export is checked, the open dialog otherwise.
                            Dim Dialog As FileDialog = If(Form.RadioButton_Export.Checked, Form.SaveFileDialog1, CType(Form.OpenFileDialog1, FileDialog))
                            ' Filling the private file-name box and clicking its button completes
                            ' the dialog the way a user would.
                            GetType(FileDialog).GetField("fileNameComboBox", Flags).GetValue(Dialog).Text = PutZip
                            CType(GetType(FileDialog).GetField("openSaveButton", Flags).GetValue(Dialog), Button).PerformClick()
                        End If
                    Next
                End Sub
            Answer.Start()
            ' SubStart returns only after its dialogs are closed; the timer is disposed
            ' afterwards.
            SubStart()
        End Using
        Return Messages
    End Function

    <Fact>
    Public Sub GetFolderPathFollowsCheckedVersion()
        Form.RadioButton_Ver4.Checked = True
        Assert.Equal(Temp & "\Revers", GetFolderPath())
        Form.RadioButton_Ver5.Checked = True
        Assert.Equal(Temp & "\ReversNET5", GetFolderPath())
        Form.RadioButton_Ver6.Checked = True
        Assert.Equal(Temp & "\ReversNET6", GetFolderPath())
        ' With no version checked, the path is empty.
        Form.RadioButton_Ver6.Checked = False
        Assert.Equal("", GetFolderPath())
    End Sub

    <Fact>
    Public Sub ZipAndUnZipCarryTheSettingsFolder()
        Form.RadioButton_Ver5.Checked = True
        Dim Folder As String = GetFolderPath()
        ' A nested folder checks that relative paths survive the round trip.
        Directory.CreateDirectory(Path.Combine(Folder, "sub"))
        File.WriteAllText(Path.Combine(Folder, "a.txt"), "alpha")
        File.WriteAllText(Path.Combine(Folder, "sub", "b.txt"), "beta")
        Dim PutZip As String = Path.Combine(Temp, "v5.zip")

        Zip(Folder, PutZip)
        Dim Target As String = Path.Combine(Temp, "target")
        Directory.CreateDirectory(Target)
        UnZip(PutZip, Target)
        Assert.Equal("alpha", File.ReadAllText(Path.Combine(Target, "a.txt")))
        Assert.Equal("beta", File.ReadAllText(Path.Combine(Target, "sub", "b.txt")))

        'Второй ZIP на то же место заменяет первый
        File.Delete(Path.Combine(Folder, "a.txt"))
        Zip(Folder, PutZip)
        Using Archive As ZipArchive = ZipFile.OpenRead(PutZip)
            ' Entry names are compared with forward slashes, whichever separator the archive
            ' stored.
            Assert.Equal({"sub/b.txt"}, Archive.Entries.Select(Function(E) E.FullName.Replace("\", "/")))
        End Using
    End Sub

    <Fact>
    Public Sub SubStartExportsOrReportsAZipThatCannotBeWritten()
        Form.RadioButton_Ver5.Checked = True
        Form.RadioButton_Export.Checked = True
        Directory.CreateDirectory(GetFolderPath())
        File.WriteAllText(Path.Combine(GetFolderPath(), "a.txt"), "alpha")
        Dim PutZip As String = Path.Combine(Temp, "v5.zip")
        Dim Messages As List(Of String) = RunSubStart(PutZip)
        ' A successful export shows exactly one message, the form's export text.
        Assert.Equal({Form.MSGExport.Text}, Messages)
        Assert.True(File.Exists(PutZip))

        'Папки для ZIP нет: вместо сообщения об успехе показана ошибка
        Assert.Contains("missing", RunSubStart(Path.Combine(Temp, "missing", "v5.zip")).Single())
    End Sub

    <Fact>
    Public Sub SubStartImportsOrReportsADamagedZip()
        Form.RadioButton_Ver6.Checked = True
        Form.RadioButton_Import.Checked = True
        Dim Source As String = Path.Combine(Temp, "source")
        Directory.CreateDirectory(Source)
        File.WriteAllText(Path.Combine(Source, "a.txt"), "alpha")
        Dim PutZip As String = Path.Combine(Temp, "v6.zip")
        ' The archive is built with ZipFile directly, so import is tested apart from Zip.
        ZipFile.CreateFromDirectory(Source, PutZip)
        Dim Messages As List(Of String) = RunSubStart(PutZip)
        Assert.Equal({Form.MSGImport.Text}, Messages)
        Assert.Equal("alpha", File.ReadAllText(Path.Combine(GetFolderPath(), "a.txt")))

        'Повреждённый ZIP поверх папки: после вопроса показана ошибка, индикатор скрыт
        File.WriteAllText(PutZip, "not a zip")
        ' The settings folder now exists, so the timer first answers the folder-exists question
        ' with Yes. Reading the damaged archive then gives an error message instead of the import
        ' text.
        Messages = RunSubStart(PutZip)
        Assert.Equal(2, Messages.Count)
        Assert.Equal(Form.MSGFolderEst.Text, Messages(0))
        Assert.NotEqual(Form.MSGImport.Text, Messages(1))
        Assert.False(Form.ProgressBar.Visible)
    End Sub

    <Fact>
    Public Sub GetProcessFindsOnlyRunningProcesses()
        ' The test's own process name is always running, while a random name matches nothing.
        Assert.True(GetProcess(Process.GetCurrentProcess().ProcessName))
        Assert.False(GetProcess("NoSuchProcess" & Path.GetRandomFileName()))
    End Sub

End Class
