<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InterfaceInboundOrdersSPMDI
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelTop = New System.Windows.Forms.Panel()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.LblDescription = New System.Windows.Forms.Label()
        Me.PanelBottom = New System.Windows.Forms.Panel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.BtnBack = New System.Windows.Forms.Button()
        Me.BtnNext = New System.Windows.Forms.Button()
        Me.PnlStep1 = New System.Windows.Forms.Panel()
        Me.GrpSelectFile = New System.Windows.Forms.GroupBox()
        Me.TxtFile = New System.Windows.Forms.TextBox()
        Me.BtnFile = New System.Windows.Forms.Button()
        Me.LblInfoFiles = New System.Windows.Forms.Label()
        Me.GrpSelectSheet = New System.Windows.Forms.GroupBox()
        Me.TxtSheet = New System.Windows.Forms.TextBox()
        Me.PnlStep3 = New System.Windows.Forms.Panel()
        Me.GrpInfoProcess = New System.Windows.Forms.GroupBox()
        Me.LblSelected = New System.Windows.Forms.Label()
        Me.LblSelectedValue = New System.Windows.Forms.Label()
        Me.LblProcessed = New System.Windows.Forms.Label()
        Me.LblProcessedValue = New System.Windows.Forms.Label()
        Me.LblRight = New System.Windows.Forms.Label()
        Me.LblRightValue = New System.Windows.Forms.Label()
        Me.LblWrong = New System.Windows.Forms.Label()
        Me.LblWrongValue = New System.Windows.Forms.Label()
        Me.GrpEventLog = New System.Windows.Forms.GroupBox()
        Me.DgvLog = New System.Windows.Forms.DataGridView()
        Me.PanelTop.SuspendLayout()
        Me.PanelBottom.SuspendLayout()
        Me.PnlStep1.SuspendLayout()
        Me.GrpSelectFile.SuspendLayout()
        Me.GrpSelectSheet.SuspendLayout()
        Me.PnlStep3.SuspendLayout()
        Me.GrpInfoProcess.SuspendLayout()
        Me.GrpEventLog.SuspendLayout()
        CType(Me.DgvLog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelTop
        '
        Me.PanelTop.Controls.Add(Me.LblDescription)
        Me.PanelTop.Controls.Add(Me.LblTitle)
        Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTop.Location = New System.Drawing.Point(0, 0)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(784, 60)
        Me.PanelTop.TabIndex = 0
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LblTitle.Location = New System.Drawing.Point(12, 8)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(40, 16)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "Title"
        '
        'LblDescription
        '
        Me.LblDescription.AutoSize = True
        Me.LblDescription.Location = New System.Drawing.Point(12, 34)
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Size = New System.Drawing.Size(60, 13)
        Me.LblDescription.TabIndex = 2
        Me.LblDescription.Text = "Description"
        '
        'PanelBottom
        '
        Me.PanelBottom.Controls.Add(Me.BtnNext)
        Me.PanelBottom.Controls.Add(Me.BtnBack)
        Me.PanelBottom.Controls.Add(Me.LblPathMenu)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(0, 517)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(784, 44)
        Me.PanelBottom.TabIndex = 3
        '
        'LblPathMenu
        '
        Me.LblPathMenu.AutoSize = True
        Me.LblPathMenu.Location = New System.Drawing.Point(12, 16)
        Me.LblPathMenu.Name = "LblPathMenu"
        Me.LblPathMenu.Size = New System.Drawing.Size(60, 13)
        Me.LblPathMenu.TabIndex = 4
        Me.LblPathMenu.Text = ""
        '
        'BtnBack
        '
        Me.BtnBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnBack.UseVisualStyleBackColor = True
        Me.BtnBack.Location = New System.Drawing.Point(586, 9)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(90, 26)
        Me.BtnBack.TabIndex = 5
        Me.BtnBack.Text = "< Back"
        '
        'BtnNext
        '
        Me.BtnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnNext.UseVisualStyleBackColor = True
        Me.BtnNext.Location = New System.Drawing.Point(682, 9)
        Me.BtnNext.Name = "BtnNext"
        Me.BtnNext.Size = New System.Drawing.Size(90, 26)
        Me.BtnNext.TabIndex = 6
        Me.BtnNext.Text = "Next >"
        '
        'PnlStep1
        '
        Me.PnlStep1.Controls.Add(Me.GrpSelectSheet)
        Me.PnlStep1.Controls.Add(Me.GrpSelectFile)
        Me.PnlStep1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlStep1.Location = New System.Drawing.Point(0, 60)
        Me.PnlStep1.Name = "PnlStep1"
        Me.PnlStep1.Size = New System.Drawing.Size(784, 457)
        Me.PnlStep1.TabIndex = 7
        '
        'GrpSelectFile
        '
        Me.GrpSelectFile.Controls.Add(Me.LblInfoFiles)
        Me.GrpSelectFile.Controls.Add(Me.BtnFile)
        Me.GrpSelectFile.Controls.Add(Me.TxtFile)
        Me.GrpSelectFile.Location = New System.Drawing.Point(12, 12)
        Me.GrpSelectFile.Name = "GrpSelectFile"
        Me.GrpSelectFile.Size = New System.Drawing.Size(760, 90)
        Me.GrpSelectFile.TabIndex = 8
        Me.GrpSelectFile.Text = "File"
        '
        'TxtFile
        '
        Me.TxtFile.Location = New System.Drawing.Point(15, 25)
        Me.TxtFile.Name = "TxtFile"
        Me.TxtFile.Size = New System.Drawing.Size(640, 20)
        Me.TxtFile.TabIndex = 9
        '
        'BtnFile
        '
        Me.BtnFile.UseVisualStyleBackColor = True
        Me.BtnFile.Location = New System.Drawing.Point(665, 23)
        Me.BtnFile.Name = "BtnFile"
        Me.BtnFile.Size = New System.Drawing.Size(80, 24)
        Me.BtnFile.TabIndex = 10
        Me.BtnFile.Text = "..."
        '
        'LblInfoFiles
        '
        Me.LblInfoFiles.AutoSize = True
        Me.LblInfoFiles.Location = New System.Drawing.Point(15, 60)
        Me.LblInfoFiles.Name = "LblInfoFiles"
        Me.LblInfoFiles.Size = New System.Drawing.Size(40, 13)
        Me.LblInfoFiles.TabIndex = 11
        Me.LblInfoFiles.Text = "xls, xlsx"
        '
        'GrpSelectSheet
        '
        Me.GrpSelectSheet.Controls.Add(Me.TxtSheet)
        Me.GrpSelectSheet.Location = New System.Drawing.Point(12, 112)
        Me.GrpSelectSheet.Name = "GrpSelectSheet"
        Me.GrpSelectSheet.Size = New System.Drawing.Size(760, 60)
        Me.GrpSelectSheet.TabIndex = 12
        Me.GrpSelectSheet.Text = "Sheet"
        '
        'TxtSheet
        '
        Me.TxtSheet.Location = New System.Drawing.Point(15, 25)
        Me.TxtSheet.Name = "TxtSheet"
        Me.TxtSheet.Size = New System.Drawing.Size(250, 20)
        Me.TxtSheet.TabIndex = 13
        '
        'PnlStep3
        '
        Me.PnlStep3.Controls.Add(Me.GrpEventLog)
        Me.PnlStep3.Controls.Add(Me.GrpInfoProcess)
        Me.PnlStep3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlStep3.Location = New System.Drawing.Point(0, 60)
        Me.PnlStep3.Name = "PnlStep3"
        Me.PnlStep3.Size = New System.Drawing.Size(784, 457)
        Me.PnlStep3.TabIndex = 14
        '
        'GrpInfoProcess
        '
        Me.GrpInfoProcess.Controls.Add(Me.LblWrongValue)
        Me.GrpInfoProcess.Controls.Add(Me.LblWrong)
        Me.GrpInfoProcess.Controls.Add(Me.LblRightValue)
        Me.GrpInfoProcess.Controls.Add(Me.LblRight)
        Me.GrpInfoProcess.Controls.Add(Me.LblProcessedValue)
        Me.GrpInfoProcess.Controls.Add(Me.LblProcessed)
        Me.GrpInfoProcess.Controls.Add(Me.LblSelectedValue)
        Me.GrpInfoProcess.Controls.Add(Me.LblSelected)
        Me.GrpInfoProcess.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpInfoProcess.Location = New System.Drawing.Point(0, 0)
        Me.GrpInfoProcess.Name = "GrpInfoProcess"
        Me.GrpInfoProcess.Size = New System.Drawing.Size(784, 80)
        Me.GrpInfoProcess.TabIndex = 15
        Me.GrpInfoProcess.Text = "Process"
        '
        'LblSelected
        '
        Me.LblSelected.AutoSize = True
        Me.LblSelected.Location = New System.Drawing.Point(15, 25)
        Me.LblSelected.Name = "LblSelected"
        Me.LblSelected.Size = New System.Drawing.Size(60, 13)
        Me.LblSelected.TabIndex = 16
        Me.LblSelected.Text = "Selected"
        '
        'LblSelectedValue
        '
        Me.LblSelectedValue.AutoSize = True
        Me.LblSelectedValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblSelectedValue.Location = New System.Drawing.Point(15, 48)
        Me.LblSelectedValue.Name = "LblSelectedValue"
        Me.LblSelectedValue.Size = New System.Drawing.Size(0, 13)
        Me.LblSelectedValue.TabIndex = 17
        Me.LblSelectedValue.Text = ""
        '
        'LblProcessed
        '
        Me.LblProcessed.AutoSize = True
        Me.LblProcessed.Location = New System.Drawing.Point(205, 25)
        Me.LblProcessed.Name = "LblProcessed"
        Me.LblProcessed.Size = New System.Drawing.Size(60, 13)
        Me.LblProcessed.TabIndex = 18
        Me.LblProcessed.Text = "Processed"
        '
        'LblProcessedValue
        '
        Me.LblProcessedValue.AutoSize = True
        Me.LblProcessedValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblProcessedValue.Location = New System.Drawing.Point(205, 48)
        Me.LblProcessedValue.Name = "LblProcessedValue"
        Me.LblProcessedValue.Size = New System.Drawing.Size(0, 13)
        Me.LblProcessedValue.TabIndex = 19
        Me.LblProcessedValue.Text = ""
        '
        'LblRight
        '
        Me.LblRight.AutoSize = True
        Me.LblRight.Location = New System.Drawing.Point(395, 25)
        Me.LblRight.Name = "LblRight"
        Me.LblRight.Size = New System.Drawing.Size(60, 13)
        Me.LblRight.TabIndex = 20
        Me.LblRight.Text = "Right"
        '
        'LblRightValue
        '
        Me.LblRightValue.AutoSize = True
        Me.LblRightValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblRightValue.Location = New System.Drawing.Point(395, 48)
        Me.LblRightValue.Name = "LblRightValue"
        Me.LblRightValue.Size = New System.Drawing.Size(0, 13)
        Me.LblRightValue.TabIndex = 21
        Me.LblRightValue.Text = ""
        '
        'LblWrong
        '
        Me.LblWrong.AutoSize = True
        Me.LblWrong.Location = New System.Drawing.Point(585, 25)
        Me.LblWrong.Name = "LblWrong"
        Me.LblWrong.Size = New System.Drawing.Size(60, 13)
        Me.LblWrong.TabIndex = 22
        Me.LblWrong.Text = "Wrong"
        '
        'LblWrongValue
        '
        Me.LblWrongValue.AutoSize = True
        Me.LblWrongValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblWrongValue.Location = New System.Drawing.Point(585, 48)
        Me.LblWrongValue.Name = "LblWrongValue"
        Me.LblWrongValue.Size = New System.Drawing.Size(0, 13)
        Me.LblWrongValue.TabIndex = 23
        Me.LblWrongValue.Text = ""
        '
        'GrpEventLog
        '
        Me.GrpEventLog.Controls.Add(Me.DgvLog)
        Me.GrpEventLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpEventLog.Location = New System.Drawing.Point(0, 80)
        Me.GrpEventLog.Name = "GrpEventLog"
        Me.GrpEventLog.Size = New System.Drawing.Size(784, 377)
        Me.GrpEventLog.TabIndex = 24
        Me.GrpEventLog.Text = "Log"
        '
        'DgvLog
        '
        Me.DgvLog.AllowUserToAddRows = False
        Me.DgvLog.AllowUserToDeleteRows = False
        Me.DgvLog.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DgvLog.BackgroundColor = System.Drawing.Color.White
        Me.DgvLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvLog.ReadOnly = True
        Me.DgvLog.Location = New System.Drawing.Point(3, 16)
        Me.DgvLog.Name = "DgvLog"
        Me.DgvLog.Size = New System.Drawing.Size(778, 358)
        Me.DgvLog.TabIndex = 25
        '
        'InterfaceInboundOrdersSPMDI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 561)
        Me.Controls.Add(Me.PnlStep3)
        Me.Controls.Add(Me.PnlStep1)
        Me.Controls.Add(Me.PanelBottom)
        Me.Controls.Add(Me.PanelTop)
        Me.IsMdiContainer = True
        Me.MinimizeBox = False
        Me.Name = "InterfaceInboundOrdersSPMDI"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "InterfaceInboundOrdersSPMDI"
        Me.PanelTop.ResumeLayout(False)
        Me.PanelTop.PerformLayout()
        Me.PanelBottom.ResumeLayout(False)
        Me.PanelBottom.PerformLayout()
        Me.PnlStep1.ResumeLayout(False)
        Me.GrpSelectFile.ResumeLayout(False)
        Me.GrpSelectFile.PerformLayout()
        Me.GrpSelectSheet.ResumeLayout(False)
        Me.GrpSelectSheet.PerformLayout()
        Me.PnlStep3.ResumeLayout(False)
        Me.GrpInfoProcess.ResumeLayout(False)
        Me.GrpInfoProcess.PerformLayout()
        Me.GrpEventLog.ResumeLayout(False)
        Me.GrpEventLog.PerformLayout()
        CType(Me.DgvLog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelTop As System.Windows.Forms.Panel
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents LblDescription As System.Windows.Forms.Label
    Friend WithEvents PanelBottom As System.Windows.Forms.Panel
    Friend WithEvents LblPathMenu As System.Windows.Forms.Label
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents BtnNext As System.Windows.Forms.Button
    Friend WithEvents PnlStep1 As System.Windows.Forms.Panel
    Friend WithEvents GrpSelectFile As System.Windows.Forms.GroupBox
    Friend WithEvents TxtFile As System.Windows.Forms.TextBox
    Friend WithEvents BtnFile As System.Windows.Forms.Button
    Friend WithEvents LblInfoFiles As System.Windows.Forms.Label
    Friend WithEvents GrpSelectSheet As System.Windows.Forms.GroupBox
    Friend WithEvents TxtSheet As System.Windows.Forms.TextBox
    Friend WithEvents PnlStep3 As System.Windows.Forms.Panel
    Friend WithEvents GrpInfoProcess As System.Windows.Forms.GroupBox
    Friend WithEvents LblSelected As System.Windows.Forms.Label
    Friend WithEvents LblSelectedValue As System.Windows.Forms.Label
    Friend WithEvents LblProcessed As System.Windows.Forms.Label
    Friend WithEvents LblProcessedValue As System.Windows.Forms.Label
    Friend WithEvents LblRight As System.Windows.Forms.Label
    Friend WithEvents LblRightValue As System.Windows.Forms.Label
    Friend WithEvents LblWrong As System.Windows.Forms.Label
    Friend WithEvents LblWrongValue As System.Windows.Forms.Label
    Friend WithEvents GrpEventLog As System.Windows.Forms.GroupBox
    Friend WithEvents DgvLog As System.Windows.Forms.DataGridView
End Class
