' Backs up and restores a per-version settings folder under the user's application-data directory
' as a ZIP archive, chosen by radio buttons on FormRMS. SubStart is the entry point: it resolves
' the folder with GetFolderPath, then hands control to StartExport or StartImport depending on the
' selected mode. Both paths refuse to run while certain named processes are open, then ask for a
' ZIP file and call Zip or UnZip. Errors raised inside these calls are absorbed by On Error Resume
' Next in the caller and then shown through Err.Description.
Imports System.IO
Imports System.IO.Compression

Module ModulStart
    Public Sub SubStart()
        On Error Resume Next

        ' GetFolderPath returns an empty string when no version button is checked;
        ' Directory.Exists then gives False, so export stops with the missing-folder message.
        Dim PutPapkaSave As String = GetFolderPath()

        If FormRMS.RadioButton_Export.Checked = True Then

            'Если папки нет, то экспортировать нечего
            If System.IO.Directory.Exists(PutPapkaSave) = False Then

                MsgBox(FormRMS.MSGNetFolderExport.Text, MsgBoxStyle.Critical, FormRMS.Text)
                Exit Sub
            Else

                StartExport(PutPapkaSave)

            End If
        End If
        If FormRMS.RadioButton_Import.Checked = True Then

            StartImport(PutPapkaSave)

            'Ошибка импорта (например, повреждённый ZIP): убираем индикатор и сообщаем её
            If Err.Number <> 0 Then
                FormRMS.ProgressBar.Visible = False
                MsgBox(Err.Description, MsgBoxStyle.Critical, FormRMS.Text)
            End If
        End If
    End Sub
    Public Sub StartExport(ByVal PutPapkaSave As String)
        On Error Resume Next
        ' Export and import are both refused while any process named Revers is running; for
        ' version 4 a ReversForm process also blocks them.
        If GetProcess("Revers") Then
            MsgBox(FormRMS.MSGCloseProgramm.Text, MsgBoxStyle.Critical, FormRMS.Text)
            Exit Sub
        End If


        If FormRMS.RadioButton_Ver4.Checked = True Then
            If GetProcess("ReversForm") Then
                MsgBox(FormRMS.MSGCloseReversFormat.Text, MsgBoxStyle.Critical, FormRMS.Text)
                Exit Sub
            End If
        End If

        FormRMS.SaveFileDialog1.Filter = "zip | *.zip"
        If FormRMS.RadioButton_Ver4.Checked = True Then

            FormRMS.SaveFileDialog1.FileName = "Revers v4_cut_settings"

        End If
        If FormRMS.RadioButton_Ver5.Checked = True Then

            FormRMS.SaveFileDialog1.FileName = "Revers v5_cut_settings"

        End If
        If FormRMS.RadioButton_Ver6.Checked = True Then

            FormRMS.SaveFileDialog1.FileName = "Revers v6_cut_settings"

        End If

        If FormRMS.SaveFileDialog1.ShowDialog = DialogResult.OK Then
            'Получение пути для сохранения ZIP
            Dim PutZip As String = FormRMS.SaveFileDialog1.FileName
            FormRMS.ProgressBar.Visible = True
            ' This procedure resumes past every error, so Err is cleared here so that only an
            ' error raised by Zip decides between the failure and the success message.
            Err.Clear()
            ' Zip has no handler, so a failure ends Zip and returns here; the progress bar is
            ' still hidden on the next line before Err is checked.
            Zip(PutPapkaSave, PutZip)
            FormRMS.ProgressBar.Visible = False
            'ZIP не создан: сообщаем ошибку вместо сообщения об успехе
            If Err.Number <> 0 Then
                MsgBox(Err.Description, MsgBoxStyle.Critical, FormRMS.Text)
                Exit Sub
            End If


            MsgBox(FormRMS.MSGExport.Text, MsgBoxStyle.OkOnly, FormRMS.Text)


        End If
    End Sub
    ''' <summary>
    ''' This procedure has no error handler of its own, so a failure ends it and control returns to
    ''' SubStart, which resumes after the call, hides the progress bar and shows the error.
    ''' </summary>
    Public Sub StartImport(ByVal PutPapkaSave As String)
        If GetProcess("Revers") Then
            MsgBox(FormRMS.MSGCloseProgramm.Text, MsgBoxStyle.Critical, FormRMS.Text)
            Exit Sub
        End If

        If FormRMS.RadioButton_Ver4.Checked = True Then
            If GetProcess("ReversForm") Then
                MsgBox(FormRMS.MSGCloseReversFormat.Text, MsgBoxStyle.Critical, FormRMS.Text)
                Exit Sub
            End If
        End If
        FormRMS.OpenFileDialog1.Filter = "zip | *.zip"
        ' Unlike export, no default name is offered, so the dialog does not preselect an earlier
        ' archive.
        FormRMS.OpenFileDialog1.FileName = ""
        If FormRMS.OpenFileDialog1.ShowDialog = DialogResult.OK Then
            'Получение пути к ZIP
            Dim PutZip As String = FormRMS.OpenFileDialog1.FileName


            'Проверка на наличие папки
            If IO.Directory.Exists(PutPapkaSave) = False Then
                System.IO.Directory.CreateDirectory(PutPapkaSave)
            Else


                'Если папка существует, то сохраняем настройки перед перезаписью

                'Создание нового названия для папки, если она уже существует
                Select Case MsgBox(FormRMS.MSGFolderEst.Text, MsgBoxStyle.Question + MsgBoxStyle.YesNo, FormRMS.Text)
                    Case MsgBoxResult.Yes
                        ' The timestamp suffix gives the backup folder a name distinct from
                        ' PutPapkaSave. Colons and slashes, which Windows rejects in folder names,
                        ' become underscores, so a time of 10:15:30 becomes 10_15_30.
                        Dim NowTimeDate As String = Now.ToShortDateString & "-" & Now.ToLongTimeString
                        NowTimeDate = NowTimeDate.Replace(":", "_").Replace("/", "_")
                        Dim PutPapkaPerejmen As String = PutPapkaSave & " " & NowTimeDate
                        ' Move renames the old folder in place, so the previous settings survive
                        ' if the extraction later fails.
                        System.IO.Directory.Move(PutPapkaSave, PutPapkaPerejmen)
                        'Создание пустой папки вместо переименованной
                        System.IO.Directory.CreateDirectory(PutPapkaSave)
                    Case Else

                        ' Answering No cancels the import and leaves the existing folder and its
                        ' settings untouched.
                        Exit Sub
                End Select


            End If
            FormRMS.ProgressBar.Visible = True
            UnZip(PutZip, PutPapkaSave)
            FormRMS.ProgressBar.Visible = False


            MsgBox(FormRMS.MSGImport.Text, MsgBoxStyle.OkOnly, FormRMS.Text)
        End If
    End Sub
    ''' <summary>
    ''' Returns True when at least one running process has exactly this name, given without the .exe
    ''' extension.
    ''' </summary>
    Public Function GetProcess(ByVal NameProc) As Boolean
        On Error Resume Next
        Dim progs() As Process
        Dim retVal As Boolean
        progs = Process.GetProcessesByName(NameProc)
        If progs.Length > 0 Then
            retVal = True
        Else
            retVal = False

        End If
        Return retVal
    End Function

    Public Function GetFolderPath() As String
        On Error Resume Next
        If FormRMS.RadioButton_Ver4.Checked = True Then

            Return Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Revers"
        End If
        If FormRMS.RadioButton_Ver5.Checked = True Then

            Return Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ReversNET5"
        End If

        If FormRMS.RadioButton_Ver6.Checked = True Then

            Return Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ReversNET6"

        End If
        ' Reached only when none of the three version buttons is checked.
        Return ""
    End Function

    Public Sub Zip(ByVal PutPapkaSave As String, ByVal PutZip As String)
        'Замена существующего ZIP: диалог сохранения уже спросил об этом
        If File.Exists(PutZip) Then File.Delete(PutZip)
        ZipFile.CreateFromDirectory(PutPapkaSave, PutZip)
    End Sub

    Public Sub UnZip(ByVal PutZip As String, ByVal PutPapkaSave As String)
        ' Entries are written beneath PutPapkaSave with their relative paths kept. Exceptions pass
        ' unhandled through StartImport to SubStart.
        ZipFile.ExtractToDirectory(PutZip, PutPapkaSave)
    End Sub
End Module
