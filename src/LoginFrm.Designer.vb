<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LoginFrm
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
        Me.LblUserName = New System.Windows.Forms.Label()
        Me.TxtUserName = New System.Windows.Forms.TextBox()
        Me.LblPassword = New System.Windows.Forms.Label()
        Me.TxtPassword = New System.Windows.Forms.TextBox()
        Me.LblCity = New System.Windows.Forms.Label()
        Me.CmbCity = New System.Windows.Forms.ComboBox()
        Me.LblPlant = New System.Windows.Forms.Label()
        Me.CmbPlant = New System.Windows.Forms.ComboBox()
        Me.LblDepot = New System.Windows.Forms.Label()
        Me.CmbDepot = New System.Windows.Forms.ComboBox()
        Me.LblOwner = New System.Windows.Forms.Label()
        Me.CmbOwner = New System.Windows.Forms.ComboBox()
        Me.BtnLogin = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LblUserName
        '
        Me.LblUserName.AutoSize = True
        Me.LblUserName.Location = New System.Drawing.Point(20, 23)
        Me.LblUserName.Name = "LblUserName"
        Me.LblUserName.Size = New System.Drawing.Size(90, 13)
        Me.LblUserName.TabIndex = 0
        Me.LblUserName.Text = "UserName"
        '
        'TxtUserName
        '
        Me.TxtUserName.Location = New System.Drawing.Point(120, 20)
        Me.TxtUserName.Name = "TxtUserName"
        Me.TxtUserName.Size = New System.Drawing.Size(210, 21)
        Me.TxtUserName.TabIndex = 1
        '
        'LblPassword
        '
        Me.LblPassword.AutoSize = True
        Me.LblPassword.Location = New System.Drawing.Point(20, 55)
        Me.LblPassword.Name = "LblPassword"
        Me.LblPassword.Size = New System.Drawing.Size(90, 13)
        Me.LblPassword.TabIndex = 2
        Me.LblPassword.Text = "Password"
        '
        'TxtPassword
        '
        Me.TxtPassword.Location = New System.Drawing.Point(120, 52)
        Me.TxtPassword.Name = "TxtPassword"
        Me.TxtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPassword.Size = New System.Drawing.Size(210, 21)
        Me.TxtPassword.TabIndex = 3
        '
        'LblCity
        '
        Me.LblCity.AutoSize = True
        Me.LblCity.Location = New System.Drawing.Point(20, 87)
        Me.LblCity.Name = "LblCity"
        Me.LblCity.Size = New System.Drawing.Size(90, 13)
        Me.LblCity.TabIndex = 4
        Me.LblCity.Text = "City"
        '
        'CmbCity
        '
        Me.CmbCity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbCity.FormattingEnabled = True
        Me.CmbCity.Location = New System.Drawing.Point(120, 84)
        Me.CmbCity.Name = "CmbCity"
        Me.CmbCity.Size = New System.Drawing.Size(210, 21)
        Me.CmbCity.TabIndex = 5
        '
        'LblPlant
        '
        Me.LblPlant.AutoSize = True
        Me.LblPlant.Location = New System.Drawing.Point(20, 119)
        Me.LblPlant.Name = "LblPlant"
        Me.LblPlant.Size = New System.Drawing.Size(90, 13)
        Me.LblPlant.TabIndex = 6
        Me.LblPlant.Text = "Plant"
        '
        'CmbPlant
        '
        Me.CmbPlant.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPlant.FormattingEnabled = True
        Me.CmbPlant.Location = New System.Drawing.Point(120, 116)
        Me.CmbPlant.Name = "CmbPlant"
        Me.CmbPlant.Size = New System.Drawing.Size(210, 21)
        Me.CmbPlant.TabIndex = 7
        '
        'LblDepot
        '
        Me.LblDepot.AutoSize = True
        Me.LblDepot.Location = New System.Drawing.Point(20, 151)
        Me.LblDepot.Name = "LblDepot"
        Me.LblDepot.Size = New System.Drawing.Size(90, 13)
        Me.LblDepot.TabIndex = 8
        Me.LblDepot.Text = "Depot"
        '
        'CmbDepot
        '
        Me.CmbDepot.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDepot.FormattingEnabled = True
        Me.CmbDepot.Location = New System.Drawing.Point(120, 148)
        Me.CmbDepot.Name = "CmbDepot"
        Me.CmbDepot.Size = New System.Drawing.Size(210, 21)
        Me.CmbDepot.TabIndex = 9
        '
        'LblOwner
        '
        Me.LblOwner.AutoSize = True
        Me.LblOwner.Location = New System.Drawing.Point(20, 183)
        Me.LblOwner.Name = "LblOwner"
        Me.LblOwner.Size = New System.Drawing.Size(90, 13)
        Me.LblOwner.TabIndex = 10
        Me.LblOwner.Text = "Owner"
        '
        'CmbOwner
        '
        Me.CmbOwner.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbOwner.FormattingEnabled = True
        Me.CmbOwner.Location = New System.Drawing.Point(120, 180)
        Me.CmbOwner.Name = "CmbOwner"
        Me.CmbOwner.Size = New System.Drawing.Size(210, 21)
        Me.CmbOwner.TabIndex = 11
        '
        'BtnLogin
        '
        Me.BtnLogin.Location = New System.Drawing.Point(150, 220)
        Me.BtnLogin.Name = "BtnLogin"
        Me.BtnLogin.Size = New System.Drawing.Size(85, 26)
        Me.BtnLogin.TabIndex = 12
        Me.BtnLogin.Text = "Login"
        Me.BtnLogin.UseVisualStyleBackColor = True
        '
        'BtnExit
        '
        Me.BtnExit.Location = New System.Drawing.Point(245, 220)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(85, 26)
        Me.BtnExit.TabIndex = 13
        Me.BtnExit.Text = "Exit"
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'LoginFrm
        '
        Me.AcceptButton = Me.BtnLogin
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnExit
        Me.ClientSize = New System.Drawing.Size(354, 266)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.BtnLogin)
        Me.Controls.Add(Me.CmbOwner)
        Me.Controls.Add(Me.LblOwner)
        Me.Controls.Add(Me.CmbDepot)
        Me.Controls.Add(Me.LblDepot)
        Me.Controls.Add(Me.CmbPlant)
        Me.Controls.Add(Me.LblPlant)
        Me.Controls.Add(Me.CmbCity)
        Me.Controls.Add(Me.LblCity)
        Me.Controls.Add(Me.TxtPassword)
        Me.Controls.Add(Me.LblPassword)
        Me.Controls.Add(Me.TxtUserName)
        Me.Controls.Add(Me.LblUserName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LoginFrm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblUserName As System.Windows.Forms.Label
    Friend WithEvents TxtUserName As System.Windows.Forms.TextBox
    Friend WithEvents LblPassword As System.Windows.Forms.Label
    Friend WithEvents TxtPassword As System.Windows.Forms.TextBox
    Friend WithEvents LblCity As System.Windows.Forms.Label
    Friend WithEvents CmbCity As System.Windows.Forms.ComboBox
    Friend WithEvents LblPlant As System.Windows.Forms.Label
    Friend WithEvents CmbPlant As System.Windows.Forms.ComboBox
    Friend WithEvents LblDepot As System.Windows.Forms.Label
    Friend WithEvents CmbDepot As System.Windows.Forms.ComboBox
    Friend WithEvents LblOwner As System.Windows.Forms.Label
    Friend WithEvents CmbOwner As System.Windows.Forms.ComboBox
    Friend WithEvents BtnLogin As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
End Class
