Imports System.Globalization
Imports System.Threading
Imports Xunit

'Формы и папка настроек общие для всех тестов: по одному за раз
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test builds and disposes its own FormRMS and calls Show before checking, so the asserts see
''' the form as it looks once shown, not merely constructed.
''' </summary>
Public Class FormRMSTests

    <Fact>
    Public Sub FormShowsLaidOutWithVersion6AndExportChecked()
        Using Form As New FormRMS()
            Form.Show()
            Assert.True(Form.RadioButton_Ver6.Checked)
            Assert.True(Form.RadioButton_Export.Checked)
            Assert.True(Form.Button_RMS.Visible)
            ' The programs group and the action group must not overlap on screen.
            Assert.False(Form.GroupBoxPrograms.Bounds.IntersectsWith(Form.GroupBoxAction.Bounds))
            Assert.False(Form.ProgressBar.Visible)
            ' None of the message labels listed here is visible on a freshly shown form.
            For Each Label In {Form.MSGCloseProgramm, Form.MSGNetFolderExport, Form.MSGExport,
                               Form.MSGFolderEst, Form.MSGImport, Form.MSGCloseReversFormat}
                Assert.False(Label.Visible)
            Next
        End Using
    End Sub

    <Theory>
    <InlineData("ru-RU", "Старт", "Настройки экспортированы.")>
    <InlineData("en-US", "Start", "The settings have been exported.")>
    Public Sub FormTakesTextsOfUICulture(Culture As String, ButtonText As String, ExportText As String)
        ' UI culture belongs to the thread, so it is set before the form is built and its texts
        ' are loaded. Finally restores it, so the next test, run one at a time, starts with the
        ' original culture.
        Dim Saved As CultureInfo = Thread.CurrentThread.CurrentUICulture
        Thread.CurrentThread.CurrentUICulture = New CultureInfo(Culture)
        Try
            Using Form As New FormRMS()
                Form.Show()
                Assert.Equal(ButtonText, Form.Button_RMS.Text)
                Assert.Equal(ExportText, Form.MSGExport.Text)
            End Using
        Finally
            Thread.CurrentThread.CurrentUICulture = Saved
        End Try
    End Sub

End Class
