Imports System.IO
Imports System.IO.Compression
Imports Xunit

Public Class ModulStartTests
    Implements IDisposable

    'Форма по умолчанию, которую читает ModulStart
    Private ReadOnly Form As FormRMS = Global.ReversMoveSettings.My.MyProject.Forms.FormRMS
    Private ReadOnly Temp As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(Temp)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Temp)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(Temp, True)
    End Sub

    <Fact>
    Public Sub GetFolderPathFollowsCheckedVersion()
        Form.RadioButton_Ver4.Checked = True
        Assert.Equal(Temp & "\Revers", GetFolderPath())
        Form.RadioButton_Ver5.Checked = True
        Assert.Equal(Temp & "\ReversNET5", GetFolderPath())
        Form.RadioButton_Ver6.Checked = True
        Assert.Equal(Temp & "\ReversNET6", GetFolderPath())
        Form.RadioButton_Ver6.Checked = False
        Assert.Equal("", GetFolderPath())
    End Sub

    <Fact>
    Public Sub ZipAndUnZipCarryTheSettingsFolder()
        Form.RadioButton_Ver5.Checked = True
        Dim Folder As String = GetFolderPath()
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
            Assert.Equal({"sub/b.txt"}, Archive.Entries.Select(Function(E) E.FullName.Replace("\", "/")))
        End Using
    End Sub

    <Fact>
    Public Sub GetPocccessFindsOnlyRunningProcesses()
        Assert.True(GetPocccess(Process.GetCurrentProcess().ProcessName))
        Assert.False(GetPocccess("NoSuchProcess" & Path.GetRandomFileName()))
    End Sub

End Class
