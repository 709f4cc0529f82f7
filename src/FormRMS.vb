Imports System.IO.Compression
Imports System.Security.Cryptography

Partial Public Class FormRMS

    'Тексты окна и сообщений на языке интерфейса: русский или английский
    Private Sub FormRMS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only a UI culture whose two-letter code is exactly "ru" selects the Russian resources,
        ' and every other language falls back to English, so one flag picks all texts set below.
        Dim Ru As Boolean = Globalization.CultureInfo.CurrentUICulture.TwoLetterISOLanguageName = "ru"
        Me.Text = If(Ru, My.Resources.Russian.NameForm, My.Resources.English.NameForm)
        Button_RMS.Text = If(Ru, My.Resources.Russian.ButtonStart, My.Resources.English.ButtonStart)
        RadioButton_Export.Text = If(Ru, My.Resources.Russian.RadioButtonExport, My.Resources.English.RadioButtonExport)
        RadioButton_Import.Text = If(Ru, My.Resources.Russian.RadioButtonImport, My.Resources.English.RadioButtonImport)
        RadioButton_Ver4.Text = If(Ru, My.Resources.Russian.Vers4, My.Resources.English.Vers4)
        RadioButton_Ver5.Text = If(Ru, My.Resources.Russian.Vers5, My.Resources.English.Vers5)
        RadioButton_Ver6.Text = If(Ru, My.Resources.Russian.Vers6, My.Resources.English.Vers6)
        ' The message texts live in the Text of these MSG members, so they are fixed once for the
        ' culture in effect when the form loads.
        MSGCloseProgramm.Text = If(Ru, My.Resources.Russian.MSGCloseProgramm, My.Resources.English.MSGCloseProgramm)
        MSGCloseReversFormat.Text = If(Ru, My.Resources.Russian.MSGCloseReversFormat, My.Resources.English.MSGCloseReversFormat)
        MSGExport.Text = If(Ru, My.Resources.Russian.MSGExport, My.Resources.English.MSGExport)
        MSGFolderEst.Text = If(Ru, My.Resources.Russian.MSGFolderEst, My.Resources.English.MSGFolderEst)
        MSGImport.Text = If(Ru, My.Resources.Russian.MSGImport, My.Resources.English.MSGImport)
        MSGNetFolderExport.Text = If(Ru, My.Resources.Russian.MSGNetFolderExport, My.Resources.English.MSGNetFolderExport)
    End Sub

    Private Sub Button_RMS_Click(sender As Object, e As EventArgs) Handles Button_RMS.Click
        ' SubStart takes no arguments, so any choice it acts on comes from form or shared state
        ' rather than from the click itself.
        SubStart()
    End Sub

End Class
