<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRMS
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRMS))
        Me.ComboBox_FolderPath = New System.Windows.Forms.ComboBox()
        Me.GroupBoxPath = New System.Windows.Forms.GroupBox()
        Me.Button_SelectPutFolder = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.GroupBoxAction = New System.Windows.Forms.GroupBox()
        Me.Button_RMS = New System.Windows.Forms.Button()
        Me.RadioButton_Export = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Import = New System.Windows.Forms.RadioButton()
        Me.GroupBoxPrograms = New System.Windows.Forms.GroupBox()
        Me.RadioButton_Ver6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Ver5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton_Ver4 = New System.Windows.Forms.RadioButton()
        Me.ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.MSGCloseProgramm = New System.Windows.Forms.Label()
        Me.MSGNetFolderExport = New System.Windows.Forms.Label()
        Me.MSGExport = New System.Windows.Forms.Label()
        Me.MSGFolderEst = New System.Windows.Forms.Label()
        Me.MSGImport = New System.Windows.Forms.Label()
        Me.MSGCloseReversFormat = New System.Windows.Forms.Label()
        Me.GroupBoxPath.SuspendLayout()
        Me.GroupBoxAction.SuspendLayout()
        Me.GroupBoxPrograms.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboBox_FolderPath
        '
        resources.ApplyResources(Me.ComboBox_FolderPath, "ComboBox_FolderPath")
        Me.ComboBox_FolderPath.FormattingEnabled = True
        Me.ComboBox_FolderPath.Name = "ComboBox_FolderPath"
        '
        'GroupBoxPath
        '
        resources.ApplyResources(Me.GroupBoxPath, "GroupBoxPath")
        Me.GroupBoxPath.Controls.Add(Me.Button_SelectPutFolder)
        Me.GroupBoxPath.Controls.Add(Me.ComboBox_FolderPath)
        Me.GroupBoxPath.Name = "GroupBoxPath"
        Me.GroupBoxPath.TabStop = False
        '
        'Button_SelectPutFolder
        '
        resources.ApplyResources(Me.Button_SelectPutFolder, "Button_SelectPutFolder")
        Me.Button_SelectPutFolder.Name = "Button_SelectPutFolder"
        Me.Button_SelectPutFolder.UseVisualStyleBackColor = True
        '
        'GroupBoxAction
        '
        resources.ApplyResources(Me.GroupBoxAction, "GroupBoxAction")
        Me.GroupBoxAction.Controls.Add(Me.Button_RMS)
        Me.GroupBoxAction.Controls.Add(Me.RadioButton_Export)
        Me.GroupBoxAction.Controls.Add(Me.RadioButton_Import)
        Me.GroupBoxAction.Name = "GroupBoxAction"
        Me.GroupBoxAction.TabStop = False
        '
        'Button_RMS
        '
        resources.ApplyResources(Me.Button_RMS, "Button_RMS")
        Me.Button_RMS.Name = "Button_RMS"
        Me.Button_RMS.UseVisualStyleBackColor = True
        '
        'RadioButton_Export
        '
        resources.ApplyResources(Me.RadioButton_Export, "RadioButton_Export")
        Me.RadioButton_Export.Checked = True
        Me.RadioButton_Export.Name = "RadioButton_Export"
        Me.RadioButton_Export.TabStop = True
        Me.RadioButton_Export.UseVisualStyleBackColor = True
        '
        'RadioButton_Import
        '
        resources.ApplyResources(Me.RadioButton_Import, "RadioButton_Import")
        Me.RadioButton_Import.Name = "RadioButton_Import"
        Me.RadioButton_Import.UseVisualStyleBackColor = True
        '
        'GroupBoxPrograms
        '
        resources.ApplyResources(Me.GroupBoxPrograms, "GroupBoxPrograms")
        Me.GroupBoxPrograms.Controls.Add(Me.RadioButton_Ver6)
        Me.GroupBoxPrograms.Controls.Add(Me.RadioButton_Ver5)
        Me.GroupBoxPrograms.Controls.Add(Me.RadioButton_Ver4)
        Me.GroupBoxPrograms.Name = "GroupBoxPrograms"
        Me.GroupBoxPrograms.TabStop = False
        '
        'RadioButton_Ver6
        '
        resources.ApplyResources(Me.RadioButton_Ver6, "RadioButton_Ver6")
        Me.RadioButton_Ver6.Checked = True
        Me.RadioButton_Ver6.Name = "RadioButton_Ver6"
        Me.RadioButton_Ver6.TabStop = True
        Me.RadioButton_Ver6.UseVisualStyleBackColor = True
        '
        'RadioButton_Ver5
        '
        resources.ApplyResources(Me.RadioButton_Ver5, "RadioButton_Ver5")
        Me.RadioButton_Ver5.Name = "RadioButton_Ver5"
        Me.RadioButton_Ver5.UseVisualStyleBackColor = True
        '
        'RadioButton_Ver4
        '
        resources.ApplyResources(Me.RadioButton_Ver4, "RadioButton_Ver4")
        Me.RadioButton_Ver4.Name = "RadioButton_Ver4"
        Me.RadioButton_Ver4.UseVisualStyleBackColor = True
        '
        'ProgressBar
        '
        resources.ApplyResources(Me.ProgressBar, "ProgressBar")
        Me.ProgressBar.Name = "ProgressBar"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "zip"
        resources.ApplyResources(Me.SaveFileDialog1, "SaveFileDialog1")
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "zip"
        resources.ApplyResources(Me.OpenFileDialog1, "OpenFileDialog1")
        '
        'MSGCloseProgramm
        '
        resources.ApplyResources(Me.MSGCloseProgramm, "MSGCloseProgramm")
        Me.MSGCloseProgramm.Name = "MSGCloseProgramm"
        '
        'MSGNetFolderExport
        '
        resources.ApplyResources(Me.MSGNetFolderExport, "MSGNetFolderExport")
        Me.MSGNetFolderExport.Name = "MSGNetFolderExport"
        '
        'MSGExport
        '
        resources.ApplyResources(Me.MSGExport, "MSGExport")
        Me.MSGExport.Name = "MSGExport"
        '
        'MSGFolderEst
        '
        resources.ApplyResources(Me.MSGFolderEst, "MSGFolderEst")
        Me.MSGFolderEst.Name = "MSGFolderEst"
        '
        'MSGImport
        '
        resources.ApplyResources(Me.MSGImport, "MSGImport")
        Me.MSGImport.Name = "MSGImport"
        '
        'MSGCloseReversFormat
        '
        resources.ApplyResources(Me.MSGCloseReversFormat, "MSGCloseReversFormat")
        Me.MSGCloseReversFormat.Name = "MSGCloseReversFormat"
        '
        'FormRMS
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MSGCloseReversFormat)
        Me.Controls.Add(Me.MSGImport)
        Me.Controls.Add(Me.MSGFolderEst)
        Me.Controls.Add(Me.MSGExport)
        Me.Controls.Add(Me.MSGNetFolderExport)
        Me.Controls.Add(Me.MSGCloseProgramm)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.GroupBoxPrograms)
        Me.Controls.Add(Me.GroupBoxAction)
        Me.Controls.Add(Me.GroupBoxPath)
        Me.Name = "FormRMS"
        Me.GroupBoxPath.ResumeLayout(False)
        Me.GroupBoxAction.ResumeLayout(False)
        Me.GroupBoxPrograms.ResumeLayout(False)
        Me.GroupBoxPrograms.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ComboBox_FolderPath As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxPath As System.Windows.Forms.GroupBox
    Friend WithEvents Button_SelectPutFolder As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents GroupBoxAction As System.Windows.Forms.GroupBox
    Friend WithEvents Button_RMS As System.Windows.Forms.Button
    Friend WithEvents RadioButton_Export As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_Import As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxPrograms As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton_Ver6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_Ver5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton_Ver4 As System.Windows.Forms.RadioButton
    Friend WithEvents ProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MSGCloseProgramm As System.Windows.Forms.Label
    Friend WithEvents MSGNetFolderExport As System.Windows.Forms.Label
    Friend WithEvents MSGExport As System.Windows.Forms.Label
    Friend WithEvents MSGFolderEst As System.Windows.Forms.Label
    Friend WithEvents MSGImport As System.Windows.Forms.Label
    Friend WithEvents MSGCloseReversFormat As System.Windows.Forms.Label

End Class
