' Main MDI window of the application. It holds one SecurityContext from its creator, loads
' localized captions from a resource file, and shows or hides its menu, toolbar and info panel
' depending on whether that context is authenticated. On Load it runs Logout, which hides the
' controls, closes MDI children and shows the login dialog modally. On Shown,
' InitializeSecurityContext either fills the user, depot and owner labels or shows the login
' dialog again. Menu handlers each create a window bound to the same context and show it, mostly
' as an MDI child, and closing this form signs out and ends the application.
Imports System.IO
Imports System.Resources
Imports System.Windows.Forms
Imports NorroNor.My.Resources
Imports SWSecure

Public Class MDIParent1
    ''' <summary>
    ''' The New instance here is replaced in the constructor, so every child form receives the
    ''' context the caller passed in.
    ''' </summary>
    Private ctx As New SecurityContext : Public Id As String = String.Empty

    ''' <summary>
    ''' SetResources writes to designer controls, so it must run after InitializeComponent has
    ''' created them.
    ''' </summary>
    Public Sub New(ByRef ctx As SecurityContext)

        ' Llamada necesaria para el Diseñador de Windows Forms.
        InitializeComponent()
        Me.ctx = ctx
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        SetResources()
    End Sub

    Private Sub SetResources()
        ' GetString returns Nothing for a key missing from the set, so a missing key leaves that
        ' caption blank instead of throwing.
        Dim rs = New ResXResourceSet(My.Resources.langFile)
        Try
            'Titulo App y Herramientas
            If My.Application.Info.Title <> "" Then
                Text = My.Application.Info.Title
            Else
                ' With an empty Title, the assembly name is used and its last dotted part is
                ' removed; for example "Foo.Bar" becomes "Foo".
                Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
            End If

            'Literales Menu Principal
            TsbUserName.Text = rs.GetString("MenuFrmUserNameLbl")
            TsbLogout.Text = rs.GetString("MenuFrmLogoutBtn")
            LblOwner.Text = rs.GetString("MenuFrmOwnerLbl")
            LblDepot.Text = rs.GetString("MenuFrmDepotLbl")
        Finally
            If rs IsNot Nothing Then
                ' Runs in Finally, so the resource set is released even if a lookup throws.
                CType(rs, IDisposable).Dispose()
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Load has already run Logout, whose modal login dialog blocks until it closes, so this checks
    ''' the context state after that dialog returns.
    ''' </summary>
    Private Sub MDIParent_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        InitializeSecurityContext()
    End Sub

    '
    ' METODOS
    '
    Public Sub InitializeSecurityContext()
        ' Depot and Owner are read whenever the context reports itself authenticated, so both must
        ' be set by then.
        If ctx.IsAuthenticated = True Then
            TsbUserName.Text = ctx.UserName
            MenuStrip.Enabled = True
            ToolStrip.Enabled = True
            PanelInfo.Enabled = True
            MenuStrip.Visible = True
            ToolStrip.Visible = True
            PanelInfo.Visible = True
            LblDepotValue.Text = ctx.Depot.DPT_NAME
            LblOwnerValue.Text = ctx.Owner.OWN_NAME

        Else
            MenuStrip.Enabled = False
            ToolStrip.Enabled = False
            PanelInfo.Enabled = False
            MenuStrip.Visible = False
            ToolStrip.Visible = False
            PanelInfo.Visible = False
            ' Blocks until the login dialog closes; this branch does not fill the labels or
            ' re-enable the controls.
            _LoginForm.ShowDialog()
        End If
    End Sub

    Private Sub CerrarSesionToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TsbLogout.Click
        Logout()
    End Sub

    ''' <summary>
    ''' The controls are disabled first, so nothing in the UI can be used while the session ends and
    ''' the children close.
    ''' </summary>
    Public Sub Logout()
        Try
            Cursor = Cursors.WaitCursor
            MenuStrip.Enabled = False
            ToolStrip.Enabled = False
            PanelInfo.Enabled = False
            ctx.Logout()
            ' Runs backwards because closing a form removes it from OpenForms; going forward with
            ' three forms, closing index 1 would move the third form to index 1 and it would be
            ' skipped.
            For i = Application.OpenForms.Count - 1 To 0 Step -1
                ' Each close has its own Try, so one child that fails to close does not stop the
                ' rest.
                Try
                    If Application.OpenForms.Item(i).IsMdiChild = True Then
                        Application.OpenForms.Item(i).Close()
                    End If
                Catch ex As Exception
                    System.Diagnostics.Debug.WriteLine("" & ex.Message)
                End Try
            Next
            MenuStrip.Visible = False
            ToolStrip.Visible = False
            PanelInfo.Visible = False
            _LoginForm.ReInitialize()
            _LoginForm.ShowDialog()
        Catch ex As Exception
            ' Any other failure is only written to debug output, and Finally still restores the
            ' cursor.
            System.Diagnostics.Debug.WriteLine("" & ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Repeats Logout's first steps but leaves PanelInfo visible. It then calls UpdateNode, starts
    ''' the splash program and ends this process instead of showing the login dialog.
    ''' </summary>
    Public Sub LogoutSplashScreen()

        Try
            Cursor = Cursors.WaitCursor
            MenuStrip.Enabled = False
            ToolStrip.Enabled = False
            PanelInfo.Enabled = False
            ctx.Logout()
            For i = Application.OpenForms.Count - 1 To 0 Step -1
                Try
                    If Application.OpenForms.Item(i).IsMdiChild = True Then
                        Application.OpenForms.Item(i).Close()
                    End If
                Catch ex As Exception
                    System.Diagnostics.Debug.WriteLine("" & ex.Message)
                End Try
            Next
            MenuStrip.Visible = False
            ToolStrip.Visible = False
            _LoginForm.ReInitialize()
            UpdateNode()
            Dim startInfo As System.Diagnostics.ProcessStartInfo
            ' Built by joining strings with a backslash, so the splash program must sit in the
            ' startup folder; with ProductName "App" it receives the argument "App.exe".
            startInfo = New System.Diagnostics.ProcessStartInfo(Application.StartupPath & "\SplashScreen.exe")
            Dim productName As String = Application.ProductName + ".exe"
            startInfo.Arguments = productName
            ' If Process.Start throws, for example because the file is missing, Environment.Exit
            ' is skipped and the form stays open with its menu and toolbar hidden.
            System.Diagnostics.Process.Start(startInfo)
            ' Environment.Exit ends the process directly, so the form's FormClosing handler does
            ' not run.
            Environment.Exit(1)
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine("" & ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub


    ''' <summary>
    ''' The empty override means the form paints no background of its own.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
    End Sub

    ''' <summary>
    ''' If the user is still signed in, they are logged out first. Application.Exit sits in Finally,
    ''' so the application ends even if that logout throws; when Exit itself closes the form, it is
    ''' not called again.
    ''' </summary>
    Private Sub MDIParent_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If ctx.IsAuthenticated = True Then
                ctx.Logout()
            End If
        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine("" & ex.Message)
        Finally
            If e.CloseReason <> CloseReason.ApplicationExitCall Then Application.Exit()
        End Try
    End Sub

    ''' <summary>
    ''' Only ever increases, so child titles keep counting up after windows close; the third new
    ''' window is titled "Ventana 3".
    ''' </summary>
    Private m_ChildFormNumber As Integer

    Private Sub ShowNewForm(ByVal sender As Object, ByVal e As EventArgs) Handles NewWindowToolStripMenuItem.Click
        Dim ChildForm As New System.Windows.Forms.Form
        ChildForm.MdiParent = Me
        m_ChildFormNumber += 1
        ChildForm.Text = "Ventana " & m_ChildFormNumber
        ChildForm.Show()
    End Sub

    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles StatusBarToolStripMenuItem.Click
        ' Visibility follows the menu item's Checked state as it is when the click is handled.
        StatusStrip.Visible = StatusBarToolStripMenuItem.Checked
    End Sub

    Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolBarToolStripMenuItem.Click
        ToolStrip.Visible = ToolBarToolStripMenuItem.Checked
    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CascadeToolStripMenuItem.Click
        LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticalToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TileVerticalToolStripMenuItem.Click
        LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ArrangeIconsToolStripMenuItem.Click
        LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseAllToolStripMenuItem.Click
        ' Close all child forms of the parent.
        For Each ChildForm As Form In Me.MdiChildren
            ChildForm.Close()
        Next
    End Sub

    Private Sub ListaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim FOpenForm As New QueryTibInboundOrdersForm_Mod(ctx)
        FOpenForm.MdiParent = Me
        FOpenForm.Show()
    End Sub

    Private Sub PedidosDeEntradaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PedidosDeEntradaToolStripMenuItem.Click
        ' Each click creates a new instance, so repeated clicks open several windows that share
        ' the same context.
        Dim FOpenForm As New QueryTibInboundOrdersForm_Mod(ctx)
        FOpenForm.MdiParent = Me
        FOpenForm.Show()
    End Sub

    Private Sub ConfirmarAlbaranDeEntradaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfirmarAlbaranDeEntradaToolStripMenuItem.Click
        Dim OForm As New ConfirmPackingSlipForm(ctx)
        OForm.MdiParent = Me
        OForm.Show()
    End Sub

    Private Sub AlbaranesDeEntradaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlbaranesDeEntradaToolStripMenuItem.Click
        Dim OForm As New QueryTinPackingSlipForm_Mod(ctx)
        OForm.MdiParent = Me
        OForm.Show()
    End Sub

    Private Sub InterfacesPedidoDeEntradaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InterfacesPedidoDeEntradaToolStripMenuItem.Click
        Dim OForm As New InterfaceInboundOrdersSPMDI(ctx)
        ' Shown modally and without an MDI parent, so the main window is blocked until this dialog
        ' closes.
        OForm.ShowDialog()
    End Sub

    Private Sub OldToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OldToolStripMenuItem.Click
        Dim OForm As New QueryTibInboundTasksForm_Mod(ctx)
        OForm.MdiParent = Me
        OForm.Show()
    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        Dim OForm As New QueryTibInboundTasksForm_Mod(ctx)
        OForm.MdiParent = Me
        OForm.Show()
    End Sub
    Private Sub NewToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs)
        Dim OForm As New QueryTinPutawayTasksForm_Mod(ctx)
        OForm.MdiParent = Me
        OForm.Show()
    End Sub
    Private Sub OldToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs)
        Dim OForm As New QueryTinPutawayTasksForm_Mod(ctx)
        OForm.MdiParent = Me
        OForm.Show()
    End Sub
    Private Sub TareasDeAlmacenamientoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TareasDeAlmacenamientoToolStripMenuItem.Click
        Dim OForm As New QueryTinPutawayTasksForm_Mod(ctx)
        OForm.MdiParent = Me
        OForm.Show()
    End Sub
    Private Sub VibInboundWorksTaskToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VibInboundWorksTaskToolStripMenuItem.Click
        Dim OForm As New QueryInboundWorksTaskForm(ctx)
        OForm.MdiParent = Me
        OForm.Show()
    End Sub
    Private Sub VinPutwayTaskVO2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VinPutwayTaskVO2ToolStripMenuItem.Click
        Dim OForm As New QueryVinPutwayTaskVO2Form(ctx)
        OForm.MdiParent = Me
        OForm.Show()
    End Sub

    Private Sub MDIParent1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Every start begins signed out and goes through the login dialog before the form is first
        ' shown.
        Me.Logout()
    End Sub

    Private Sub EntradasToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles EntradasToolStripMenuItem1.Click
        ' Like the other query windows, this one receives the shared context and is shown as an
        ' MDI child.
        Dim OForm As New InboundReaderPackingSlipValidatingForm(ctx)
        OForm.MdiParent = Me
        OForm.Show()
    End Sub

    Private Sub AlbaranPorLPNToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AlbaranPorLPNToolStripMenuItem.Click
        Dim OForm As New QueryTinPackingSlipLpnForm(ctx)
        OForm.MdiParent = Me
        OForm.Show()
    End Sub
End Class
