<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AssingTaskForm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AssingTaskForm))
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.TlsPickingOrdersCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TlsDgvTaskType = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblTaskType = New System.Windows.Forms.Label()
        Me.LblId = New System.Windows.Forms.Label()
        Me.LblDepotValue = New System.Windows.Forms.Label()
        Me.LblOwnerValue = New System.Windows.Forms.Label()
        Me.LblOwner = New System.Windows.Forms.Label()
        Me.LblDepot = New System.Windows.Forms.Label()
        Me.LblProcessIdValue = New System.Windows.Forms.Label()
        Me.LblTaskTypeVale = New System.Windows.Forms.Label()
        Me.GrpAssignTask = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnSelected = New System.Windows.Forms.Button()
        Me.ChkActiveTasks = New System.Windows.Forms.CheckBox()
        Me.LblAssingUser = New System.Windows.Forms.Label()
        Me.LblAssingTaskType = New System.Windows.Forms.Label()
        Me.LblTaskTypeSelected = New System.Windows.Forms.Label()
        Me.LblUserSelected = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabTaskType = New System.Windows.Forms.TabPage()
        Me.DgvByTaskType = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TlsSelect = New System.Windows.Forms.ToolStripMenuItem()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.ChkAll = New System.Windows.Forms.CheckBox()
        Me.ChkTaskType = New System.Windows.Forms.CheckBox()
        Me.TabTerminal = New System.Windows.Forms.TabPage()
        Me.DgvOnlyTerminal = New System.Windows.Forms.DataGridView()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TlsDgvOnlyTerminal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TabUsers = New System.Windows.Forms.TabPage()
        Me.DgvAllUsersConnected = New System.Windows.Forms.DataGridView()
        Me.StatusStrip3 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TlsDgvUsersConnected = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblPathMenu = New System.Windows.Forms.Label()
        Me.PnlFooter = New System.Windows.Forms.Panel()
        Me.GrpUsers = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.LblUser = New System.Windows.Forms.Label()
        Me.TxtUser = New System.Windows.Forms.TextBox()
        Me.ChkOnlyConnected = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GrpTask = New System.Windows.Forms.GroupBox()
        Me.StatusStrip2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GrpAssignTask.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabTaskType.SuspendLayout()
        CType(Me.DgvByTaskType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TabTerminal.SuspendLayout()
        CType(Me.DgvOnlyTerminal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.TabUsers.SuspendLayout()
        CType(Me.DgvAllUsersConnected, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip3.SuspendLayout()
        Me.PnlFooter.SuspendLayout()
        Me.GrpUsers.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GrpTask.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip2
        '
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsPickingOrdersCount, Me.TlsDgvTaskType})
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 289)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(807, 22)
        Me.StatusStrip2.TabIndex = 28
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'TlsPickingOrdersCount
        '
        Me.TlsPickingOrdersCount.BackColor = System.Drawing.Color.Transparent
        Me.TlsPickingOrdersCount.Name = "TlsPickingOrdersCount"
        Me.TlsPickingOrdersCount.Size = New System.Drawing.Size(0, 17)
        '
        'TlsDgvTaskType
        '
        Me.TlsDgvTaskType.Name = "TlsDgvTaskType"
        Me.TlsDgvTaskType.Size = New System.Drawing.Size(32, 17)
        Me.TlsDgvTaskType.Text = "Listo"
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "InLine.png")
        Me.ImageList2.Images.SetKeyName(1, "OffLine.png")
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 252.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 116.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 279.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.LblTaskType, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblId, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDepotValue, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblOwnerValue, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblOwner, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDepot, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblProcessIdValue, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LblTaskTypeVale, 3, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(6, 19)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(783, 59)
        Me.TableLayoutPanel1.TabIndex = 7
        '
        'LblTaskType
        '
        Me.LblTaskType.AutoSize = True
        Me.LblTaskType.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblTaskType.Location = New System.Drawing.Point(409, 28)
        Me.LblTaskType.Name = "LblTaskType"
        Me.LblTaskType.Size = New System.Drawing.Size(66, 31)
        Me.LblTaskType.TabIndex = 46
        Me.LblTaskType.Text = "TASK TYPE"
        Me.LblTaskType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblId
        '
        Me.LblId.AutoSize = True
        Me.LblId.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblId.Location = New System.Drawing.Point(89, 28)
        Me.LblId.Name = "LblId"
        Me.LblId.Size = New System.Drawing.Size(18, 31)
        Me.LblId.TabIndex = 43
        Me.LblId.Text = "ID"
        Me.LblId.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDepotValue
        '
        Me.LblDepotValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDepotValue.AutoSize = True
        Me.LblDepotValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblDepotValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblDepotValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDepotValue.Location = New System.Drawing.Point(482, 2)
        Me.LblDepotValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblDepotValue.Name = "LblDepotValue"
        Me.LblDepotValue.Padding = New System.Windows.Forms.Padding(5)
        Me.LblDepotValue.Size = New System.Drawing.Size(271, 24)
        Me.LblDepotValue.TabIndex = 39
        Me.LblDepotValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblOwnerValue
        '
        Me.LblOwnerValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblOwnerValue.AutoSize = True
        Me.LblOwnerValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblOwnerValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblOwnerValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOwnerValue.Location = New System.Drawing.Point(114, 2)
        Me.LblOwnerValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblOwnerValue.Name = "LblOwnerValue"
        Me.LblOwnerValue.Padding = New System.Windows.Forms.Padding(5)
        Me.LblOwnerValue.Size = New System.Drawing.Size(244, 24)
        Me.LblOwnerValue.TabIndex = 40
        Me.LblOwnerValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblOwner
        '
        Me.LblOwner.AutoSize = True
        Me.LblOwner.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblOwner.Location = New System.Drawing.Point(58, 0)
        Me.LblOwner.Name = "LblOwner"
        Me.LblOwner.Size = New System.Drawing.Size(49, 28)
        Me.LblOwner.TabIndex = 41
        Me.LblOwner.Text = "OWNER"
        Me.LblOwner.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblDepot
        '
        Me.LblDepot.AutoSize = True
        Me.LblDepot.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblDepot.Location = New System.Drawing.Point(431, 0)
        Me.LblDepot.Name = "LblDepot"
        Me.LblDepot.Size = New System.Drawing.Size(44, 28)
        Me.LblDepot.TabIndex = 42
        Me.LblDepot.Text = "DEPOT"
        Me.LblDepot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProcessIdValue
        '
        Me.LblProcessIdValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblProcessIdValue.AutoSize = True
        Me.LblProcessIdValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblProcessIdValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblProcessIdValue.Location = New System.Drawing.Point(114, 30)
        Me.LblProcessIdValue.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblProcessIdValue.Name = "LblProcessIdValue"
        Me.LblProcessIdValue.Padding = New System.Windows.Forms.Padding(5)
        Me.LblProcessIdValue.Size = New System.Drawing.Size(244, 25)
        Me.LblProcessIdValue.TabIndex = 44
        Me.LblProcessIdValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTaskTypeVale
        '
        Me.LblTaskTypeVale.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTaskTypeVale.AutoSize = True
        Me.LblTaskTypeVale.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblTaskTypeVale.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblTaskTypeVale.Location = New System.Drawing.Point(482, 30)
        Me.LblTaskTypeVale.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblTaskTypeVale.Name = "LblTaskTypeVale"
        Me.LblTaskTypeVale.Padding = New System.Windows.Forms.Padding(5)
        Me.LblTaskTypeVale.Size = New System.Drawing.Size(271, 25)
        Me.LblTaskTypeVale.TabIndex = 45
        Me.LblTaskTypeVale.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GrpAssignTask
        '
        Me.GrpAssignTask.Controls.Add(Me.TableLayoutPanel4)
        Me.GrpAssignTask.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GrpAssignTask.Location = New System.Drawing.Point(0, 504)
        Me.GrpAssignTask.Name = "GrpAssignTask"
        Me.GrpAssignTask.Size = New System.Drawing.Size(821, 88)
        Me.GrpAssignTask.TabIndex = 37
        Me.GrpAssignTask.TabStop = False
        Me.GrpAssignTask.Text = "GrpAssingTask"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 5
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 101.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 190.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 123.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 251.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 111.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.BtnSelected, 4, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.ChkActiveTasks, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.LblAssingUser, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.LblAssingTaskType, 2, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.LblTaskTypeSelected, 3, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.LblUserSelected, 1, 1)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(11, 20)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(776, 62)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'BtnSelected
        '
        Me.BtnSelected.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSelected.Image = CType(resources.GetObject("BtnSelected.Image"), System.Drawing.Image)
        Me.BtnSelected.Location = New System.Drawing.Point(682, 0)
        Me.BtnSelected.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnSelected.Name = "BtnSelected"
        Me.BtnSelected.Size = New System.Drawing.Size(94, 31)
        Me.BtnSelected.TabIndex = 21
        Me.BtnSelected.Text = "SAVE"
        Me.BtnSelected.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSelected.UseVisualStyleBackColor = True
        '
        'ChkActiveTasks
        '
        Me.ChkActiveTasks.AutoSize = True
        Me.ChkActiveTasks.Checked = True
        Me.ChkActiveTasks.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkActiveTasks.Location = New System.Drawing.Point(3, 3)
        Me.ChkActiveTasks.Name = "ChkActiveTasks"
        Me.ChkActiveTasks.Size = New System.Drawing.Size(85, 17)
        Me.ChkActiveTasks.TabIndex = 51
        Me.ChkActiveTasks.Text = "ActiveTasks"
        Me.ChkActiveTasks.UseVisualStyleBackColor = False
        '
        'LblAssingUser
        '
        Me.LblAssingUser.AutoSize = True
        Me.LblAssingUser.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblAssingUser.Location = New System.Drawing.Point(61, 31)
        Me.LblAssingUser.Name = "LblAssingUser"
        Me.LblAssingUser.Size = New System.Drawing.Size(37, 31)
        Me.LblAssingUser.TabIndex = 48
        Me.LblAssingUser.Text = "USER"
        Me.LblAssingUser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblAssingTaskType
        '
        Me.LblAssingTaskType.AutoSize = True
        Me.LblAssingTaskType.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblAssingTaskType.Location = New System.Drawing.Point(345, 31)
        Me.LblAssingTaskType.Name = "LblAssingTaskType"
        Me.LblAssingTaskType.Size = New System.Drawing.Size(66, 31)
        Me.LblAssingTaskType.TabIndex = 51
        Me.LblAssingTaskType.Text = "TASK TYPE"
        Me.LblAssingTaskType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblTaskTypeSelected
        '
        Me.LblTaskTypeSelected.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTaskTypeSelected.AutoSize = True
        Me.LblTaskTypeSelected.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblTaskTypeSelected.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel4.SetColumnSpan(Me.LblTaskTypeSelected, 2)
        Me.LblTaskTypeSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTaskTypeSelected.Location = New System.Drawing.Point(418, 33)
        Me.LblTaskTypeSelected.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblTaskTypeSelected.Name = "LblTaskTypeSelected"
        Me.LblTaskTypeSelected.Padding = New System.Windows.Forms.Padding(5)
        Me.LblTaskTypeSelected.Size = New System.Drawing.Size(354, 25)
        Me.LblTaskTypeSelected.TabIndex = 50
        Me.LblTaskTypeSelected.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblUserSelected
        '
        Me.LblUserSelected.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUserSelected.AutoSize = True
        Me.LblUserSelected.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LblUserSelected.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblUserSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUserSelected.Location = New System.Drawing.Point(105, 33)
        Me.LblUserSelected.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.LblUserSelected.Name = "LblUserSelected"
        Me.LblUserSelected.Padding = New System.Windows.Forms.Padding(5)
        Me.LblUserSelected.Size = New System.Drawing.Size(182, 25)
        Me.LblUserSelected.TabIndex = 49
        Me.LblUserSelected.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(521, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(300, 32)
        Me.Panel1.TabIndex = 5
        '
        'BtnClose
        '
        Me.BtnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnClose.Image = CType(resources.GetObject("BtnClose.Image"), System.Drawing.Image)
        Me.BtnClose.Location = New System.Drawing.Point(218, 0)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(82, 32)
        Me.BtnClose.TabIndex = 13
        Me.BtnClose.Text = "CLOSE"
        Me.BtnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.Location = New System.Drawing.Point(7, 10)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(43, 20)
        Me.LblTitle.TabIndex = 1
        Me.LblTitle.Text = "Title"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabTaskType)
        Me.TabControl1.Controls.Add(Me.TabTerminal)
        Me.TabControl1.Controls.Add(Me.TabUsers)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(3, 49)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(815, 337)
        Me.TabControl1.TabIndex = 0
        '
        'TabTaskType
        '
        Me.TabTaskType.Controls.Add(Me.DgvByTaskType)
        Me.TabTaskType.Controls.Add(Me.TableLayoutPanel3)
        Me.TabTaskType.Controls.Add(Me.StatusStrip2)
        Me.TabTaskType.Location = New System.Drawing.Point(4, 22)
        Me.TabTaskType.Name = "TabTaskType"
        Me.TabTaskType.Size = New System.Drawing.Size(807, 311)
        Me.TabTaskType.TabIndex = 2
        Me.TabTaskType.Text = "ByTaskType"
        Me.TabTaskType.UseVisualStyleBackColor = True
        '
        'DgvByTaskType
        '
        Me.DgvByTaskType.BackgroundColor = System.Drawing.Color.White
        Me.DgvByTaskType.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DgvByTaskType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvByTaskType.Location = New System.Drawing.Point(0, 27)
        Me.DgvByTaskType.Name = "DgvByTaskType"
        Me.DgvByTaskType.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvByTaskType.Size = New System.Drawing.Size(807, 262)
        Me.DgvByTaskType.TabIndex = 29
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TlsSelect})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(114, 26)
        '
        'TlsSelect
        '
        Me.TlsSelect.Name = "TlsSelect"
        Me.TlsSelect.Size = New System.Drawing.Size(113, 22)
        Me.TlsSelect.Text = "SELECT"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 4
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 535.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.ChkAll, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.ChkTaskType, 1, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(807, 27)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'ChkAll
        '
        Me.ChkAll.AutoSize = True
        Me.ChkAll.Location = New System.Drawing.Point(3, 3)
        Me.ChkAll.Name = "ChkAll"
        Me.ChkAll.Size = New System.Drawing.Size(37, 17)
        Me.ChkAll.TabIndex = 49
        Me.ChkAll.Text = "All"
        Me.ChkAll.UseVisualStyleBackColor = True
        '
        'ChkTaskType
        '
        Me.ChkTaskType.AutoSize = True
        Me.ChkTaskType.Checked = True
        Me.ChkTaskType.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkTaskType.Location = New System.Drawing.Point(123, 3)
        Me.ChkTaskType.Name = "ChkTaskType"
        Me.ChkTaskType.Size = New System.Drawing.Size(74, 17)
        Me.ChkTaskType.TabIndex = 50
        Me.ChkTaskType.Text = "TaskType"
        Me.ChkTaskType.UseVisualStyleBackColor = True
        '
        'TabTerminal
        '
        Me.TabTerminal.Controls.Add(Me.DgvOnlyTerminal)
        Me.TabTerminal.Controls.Add(Me.StatusStrip1)
        Me.TabTerminal.Location = New System.Drawing.Point(4, 22)
        Me.TabTerminal.Name = "TabTerminal"
        Me.TabTerminal.Padding = New System.Windows.Forms.Padding(3)
        Me.TabTerminal.Size = New System.Drawing.Size(807, 311)
        Me.TabTerminal.TabIndex = 1
        Me.TabTerminal.Text = "OnlyTerminal"
        Me.TabTerminal.UseVisualStyleBackColor = True
        '
        'DgvOnlyTerminal
        '
        Me.DgvOnlyTerminal.BackgroundColor = System.Drawing.Color.White
        Me.DgvOnlyTerminal.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DgvOnlyTerminal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvOnlyTerminal.Location = New System.Drawing.Point(3, 3)
        Me.DgvOnlyTerminal.Name = "DgvOnlyTerminal"
        Me.DgvOnlyTerminal.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvOnlyTerminal.Size = New System.Drawing.Size(801, 283)
        Me.DgvOnlyTerminal.TabIndex = 30
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.TlsDgvOnlyTerminal})
        Me.StatusStrip1.Location = New System.Drawing.Point(3, 286)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(801, 22)
        Me.StatusStrip1.TabIndex = 28
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'TlsDgvOnlyTerminal
        '
        Me.TlsDgvOnlyTerminal.Name = "TlsDgvOnlyTerminal"
        Me.TlsDgvOnlyTerminal.Size = New System.Drawing.Size(32, 17)
        Me.TlsDgvOnlyTerminal.Text = "Listo"
        '
        'TabUsers
        '
        Me.TabUsers.Controls.Add(Me.DgvAllUsersConnected)
        Me.TabUsers.Controls.Add(Me.StatusStrip3)
        Me.TabUsers.Location = New System.Drawing.Point(4, 22)
        Me.TabUsers.Name = "TabUsers"
        Me.TabUsers.Padding = New System.Windows.Forms.Padding(3)
        Me.TabUsers.Size = New System.Drawing.Size(807, 311)
        Me.TabUsers.TabIndex = 0
        Me.TabUsers.Text = "AllUsersConnected"
        Me.TabUsers.UseVisualStyleBackColor = True
        '
        'DgvAllUsersConnected
        '
        Me.DgvAllUsersConnected.BackgroundColor = System.Drawing.Color.White
        Me.DgvAllUsersConnected.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DgvAllUsersConnected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DgvAllUsersConnected.Location = New System.Drawing.Point(3, 3)
        Me.DgvAllUsersConnected.Name = "DgvAllUsersConnected"
        Me.DgvAllUsersConnected.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvAllUsersConnected.Size = New System.Drawing.Size(801, 283)
        Me.DgvAllUsersConnected.TabIndex = 30
        '
        'StatusStrip3
        '
        Me.StatusStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel2, Me.TlsDgvUsersConnected})
        Me.StatusStrip3.Location = New System.Drawing.Point(3, 286)
        Me.StatusStrip3.Name = "StatusStrip3"
        Me.StatusStrip3.Size = New System.Drawing.Size(801, 22)
        Me.StatusStrip3.TabIndex = 28
        Me.StatusStrip3.Text = "StatusStrip3"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(0, 17)
        '
        'TlsDgvUsersConnected
        '
        Me.TlsDgvUsersConnected.Name = "TlsDgvUsersConnected"
        Me.TlsDgvUsersConnected.Size = New System.Drawing.Size(32, 17)
        Me.TlsDgvUsersConnected.Text = "Listo"
        '
        'LblPathMenu
        '
        Me.LblPathMenu.AutoSize = True
        Me.LblPathMenu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPathMenu.Location = New System.Drawing.Point(13, 6)
        Me.LblPathMenu.Name = "LblPathMenu"
        Me.LblPathMenu.Size = New System.Drawing.Size(64, 13)
        Me.LblPathMenu.TabIndex = 0
        Me.LblPathMenu.Text = "PathMenu"
        '
        'PnlFooter
        '
        Me.PnlFooter.Controls.Add(Me.LblPathMenu)
        Me.PnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlFooter.Location = New System.Drawing.Point(0, 592)
        Me.PnlFooter.Name = "PnlFooter"
        Me.PnlFooter.Size = New System.Drawing.Size(821, 24)
        Me.PnlFooter.TabIndex = 38
        '
        'GrpUsers
        '
        Me.GrpUsers.Controls.Add(Me.TabControl1)
        Me.GrpUsers.Controls.Add(Me.TableLayoutPanel2)
        Me.GrpUsers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpUsers.Location = New System.Drawing.Point(0, 115)
        Me.GrpUsers.Name = "GrpUsers"
        Me.GrpUsers.Size = New System.Drawing.Size(821, 389)
        Me.GrpUsers.TabIndex = 36
        Me.GrpUsers.TabStop = False
        Me.GrpUsers.Text = "GrpUsers"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 87.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 149.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 437.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 230.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.BtnSearch, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.LblUser, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.TxtUser, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ChkOnlyConnected, 2, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(815, 33)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'BtnSearch
        '
        Me.BtnSearch.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnSearch.Image = My.Resources.Resources.BtnSearch_Image
        Me.BtnSearch.Location = New System.Drawing.Point(673, 0)
        Me.BtnSearch.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnSearch.Name = "BtnSearch"
        Me.BtnSearch.Size = New System.Drawing.Size(82, 33)
        Me.BtnSearch.TabIndex = 26
        Me.BtnSearch.Text = "SEARCH"
        Me.BtnSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnSearch.UseVisualStyleBackColor = True
        '
        'LblUser
        '
        Me.LblUser.AutoSize = True
        Me.LblUser.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblUser.Location = New System.Drawing.Point(40, 0)
        Me.LblUser.Name = "LblUser"
        Me.LblUser.Size = New System.Drawing.Size(44, 33)
        Me.LblUser.TabIndex = 47
        Me.LblUser.Text = "USERS"
        Me.LblUser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtUser
        '
        Me.TxtUser.Location = New System.Drawing.Point(90, 3)
        Me.TxtUser.Name = "TxtUser"
        Me.TxtUser.Size = New System.Drawing.Size(134, 20)
        Me.TxtUser.TabIndex = 48
        '
        'ChkOnlyConnected
        '
        Me.ChkOnlyConnected.AutoSize = True
        Me.ChkOnlyConnected.Checked = True
        Me.ChkOnlyConnected.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkOnlyConnected.Location = New System.Drawing.Point(239, 3)
        Me.ChkOnlyConnected.Name = "ChkOnlyConnected"
        Me.ChkOnlyConnected.Size = New System.Drawing.Size(118, 17)
        Me.ChkOnlyConnected.TabIndex = 50
        Me.ChkOnlyConnected.Text = "ChkOnlyConnected"
        Me.ChkOnlyConnected.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.LblTitle)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(821, 32)
        Me.Panel2.TabIndex = 34
        '
        'GrpTask
        '
        Me.GrpTask.Controls.Add(Me.TableLayoutPanel1)
        Me.GrpTask.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrpTask.Location = New System.Drawing.Point(0, 32)
        Me.GrpTask.Name = "GrpTask"
        Me.GrpTask.Size = New System.Drawing.Size(821, 83)
        Me.GrpTask.TabIndex = 35
        Me.GrpTask.TabStop = False
        Me.GrpTask.Text = "GrpTask"
        '
        'AssingTaskForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(821, 616)
        Me.ControlBox = False
        Me.Controls.Add(Me.GrpUsers)
        Me.Controls.Add(Me.GrpTask)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GrpAssignTask)
        Me.Controls.Add(Me.PnlFooter)
        Me.Name = "AssingTaskForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "AssigTask2Form"
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GrpAssignTask.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabTaskType.ResumeLayout(False)
        Me.TabTaskType.PerformLayout()
        CType(Me.DgvByTaskType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TabTerminal.ResumeLayout(False)
        Me.TabTerminal.PerformLayout()
        CType(Me.DgvOnlyTerminal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabUsers.ResumeLayout(False)
        Me.TabUsers.PerformLayout()
        CType(Me.DgvAllUsersConnected, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip3.ResumeLayout(False)
        Me.StatusStrip3.PerformLayout()
        Me.PnlFooter.ResumeLayout(False)
        Me.PnlFooter.PerformLayout()
        Me.GrpUsers.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GrpTask.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Friend WithEvents TlsPickingOrdersCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TlsDgvTaskType As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblTaskType As System.Windows.Forms.Label
    Friend WithEvents LblId As System.Windows.Forms.Label
    Friend WithEvents LblDepotValue As System.Windows.Forms.Label
    Friend WithEvents LblOwnerValue As System.Windows.Forms.Label
    Friend WithEvents LblOwner As System.Windows.Forms.Label
    Friend WithEvents LblDepot As System.Windows.Forms.Label
    Friend WithEvents LblProcessIdValue As System.Windows.Forms.Label
    Friend WithEvents LblTaskTypeVale As System.Windows.Forms.Label
    Friend WithEvents GrpAssignTask As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ChkActiveTasks As System.Windows.Forms.CheckBox
    Friend WithEvents LblAssingUser As System.Windows.Forms.Label
    Friend WithEvents LblAssingTaskType As System.Windows.Forms.Label
    Friend WithEvents LblTaskTypeSelected As System.Windows.Forms.Label
    Friend WithEvents LblUserSelected As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabTaskType As System.Windows.Forms.TabPage
    Friend WithEvents DgvByTaskType As System.Windows.Forms.DataGridView
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TlsSelect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ChkAll As System.Windows.Forms.CheckBox
    Friend WithEvents ChkTaskType As System.Windows.Forms.CheckBox
    Friend WithEvents TabTerminal As System.Windows.Forms.TabPage
    Friend WithEvents DgvOnlyTerminal As System.Windows.Forms.DataGridView
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TlsDgvOnlyTerminal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TabUsers As System.Windows.Forms.TabPage
    Friend WithEvents DgvAllUsersConnected As System.Windows.Forms.DataGridView
    Friend WithEvents StatusStrip3 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TlsDgvUsersConnected As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblPathMenu As System.Windows.Forms.Label
    Friend WithEvents PnlFooter As System.Windows.Forms.Panel
    Friend WithEvents GrpUsers As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BtnSearch As System.Windows.Forms.Button
    Friend WithEvents LblUser As System.Windows.Forms.Label
    Friend WithEvents TxtUser As System.Windows.Forms.TextBox
    Friend WithEvents ChkOnlyConnected As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GrpTask As System.Windows.Forms.GroupBox
    Friend WithEvents BtnSelected As System.Windows.Forms.Button
End Class
