Imports System.Resources

''' <summary>
''' The sign-in dialog. It works on the SecurityContext that MDIParent1 holds: on success it fills it
''' and shows the main window's menus; Exit, or closing it while signed out, ends the program.
''' </summary>
Public Class LoginFrm
    Private ctx As SWSecure.SecurityContext
    Private ServiceInbound As IServiceInbound = New ServiceInbound

    Public Sub New(ByRef _ctx As SWSecure.SecurityContext)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ctx = _ctx
        SetResources()
    End Sub

    Private Sub SetResources()
        Using rs As New ResXResourceSet(My.Resources.langFile)
            Text = rs.GetString("LoginFrmTitleLbl")
            LblUserName.Text = rs.GetString("LoginFrmUsernameLbl")
            LblPassword.Text = rs.GetString("LoginFrmPasswordLbl")
            LblCity.Text = rs.GetString("LoginFrmCityLbl")
            LblPlant.Text = rs.GetString("LoginFrmPlantLbl")
            LblDepot.Text = rs.GetString("LoginFrmDepotLbl")
            LblOwner.Text = rs.GetString("LoginFrmOwnerLbl")
            BtnLogin.Text = rs.GetString("LoginFrmLoginBtn")
            BtnExit.Text = rs.GetString("LoginFrmExitBtn")
        End Using
    End Sub

    ''' <summary>
    ''' Empties user and password and fills the cities. The lists of the cascade city, plant, depot,
    ''' owner are read once and kept in AppModule._HashTables.
    ''' </summary>
    Public Sub ReInitialize()
        Try
            If _HashTables Is Nothing Then
                _HashTables = ServiceInbound.QueryHashTables()
            End If
            TxtUserName.Clear()
            TxtPassword.Clear()
            BindCombo(CmbCity, _HashTables("lc"), "CIT_NAME", "CIT_ID")
        Catch ex As Exception
            MessageBox.Show(Util.GetInnerExceptionMessage(ex), Util.GetResxMessage("AppMsgBoxErrorTitle"), MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub BindCombo(Cmb As ComboBox, List As Object, DisplayMember As String, ValueMember As String)
        Cmb.DataSource = Nothing
        Cmb.DisplayMember = DisplayMember
        Cmb.ValueMember = ValueMember
        Cmb.DataSource = List
    End Sub

    ''' <summary>
    ''' The list kept under the id chosen in Parent; Nothing when nothing is chosen there.
    ''' </summary>
    Private Function ChildList(Key As String, Parent As ComboBox) As Object
        If Parent.SelectedItem Is Nothing Then
            Return Nothing
        End If
        Return CType(_HashTables(Key), Hashtable)(CLng(Parent.SelectedValue))
    End Function

    Private Sub CmbCity_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbCity.SelectedIndexChanged
        BindCombo(CmbPlant, ChildList("hi", CmbCity), "PLT_NAME", "PLT_ID")
    End Sub

    Private Sub CmbPlant_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbPlant.SelectedIndexChanged
        BindCombo(CmbDepot, ChildList("ha", CmbPlant), "DPT_NAME", "DPT_ID")
    End Sub

    Private Sub CmbDepot_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbDepot.SelectedIndexChanged
        BindCombo(CmbOwner, ChildList("hp", CmbDepot), "OWN_NAME", "OWN_ID")
    End Sub

    ''' <summary>
    ''' Refuses the first empty field with its alert. Then the user must be in TSC_USERS with that name
    ''' and password and be a member of the chosen owner and depot. On success ctx holds the session and
    ''' Nothing is returned; otherwise the alert is returned and ctx stays signed out.
    ''' </summary>
    Friend Function Authenticate() As String
        Dim Alert As String
        If TxtUserName.Text.Trim() = "" Then
            Alert = "LoginFrmUsernameAlert"
        ElseIf TxtPassword.Text = "" Then
            Alert = "LoginFrmPasswordAlert"
        ElseIf CmbCity.SelectedItem Is Nothing Then
            Alert = "LoginFrmCityAlert"
        ElseIf CmbPlant.SelectedItem Is Nothing Then
            Alert = "LoginFrmPlantAlert"
        ElseIf CmbDepot.SelectedItem Is Nothing Then
            Alert = "LoginFrmDepotAlert"
        ElseIf CmbOwner.SelectedItem Is Nothing Then
            Alert = "LoginFrmOwnerAlert"
        Else
            Dim Owner As TMT_OWNERS = CmbOwner.SelectedItem
            Dim Depot As TMT_DEPOTS = CmbDepot.SelectedItem
            Dim User As TSC_USERS = ServiceInbound.TscUsersGetList(Owner.OWN_ID, Depot.DPT_ID).FirstOrDefault(
                Function(u) u.USR_NAME = TxtUserName.Text.Trim() AndAlso u.USR_PASSWORD = TxtPassword.Text)
            If User IsNot Nothing Then
                ctx.UserName = User.USR_NAME
                ctx.Plant = ServiceInbound.CopyObject(CmbPlant.SelectedItem, New SWSecure.TMT_PLANTS)
                ctx.Depot = ServiceInbound.CopyObject(Depot, New SWSecure.TMT_DEPOTS)
                ctx.Owner = ServiceInbound.CopyObject(Owner, New SWSecure.TMT_OWNERS)
                ctx.IsAuthenticated = True
                Return Nothing
            End If
            Alert = "AppMsgBoxNotValidAlert"
        End If
        Return Util.GetResxMessage(Alert)
    End Function

    Private Sub BtnLogin_Click(sender As Object, e As EventArgs) Handles BtnLogin.Click
        Try
            Cursor = Cursors.WaitCursor
            Dim Alert As String = Authenticate()
            Cursor = Cursors.Default
            If Alert Is Nothing Then
                _MenuFrm.InitializeSecurityContext()
                Close()
            Else
                MessageBox.Show(Alert, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            MessageBox.Show(Util.GetInnerExceptionMessage(ex), Util.GetResxMessage("AppMsgBoxErrorTitle"), MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub BtnExit_Click(sender As Object, e As EventArgs) Handles BtnExit.Click
        Close()
    End Sub

    ''' <summary>
    ''' Closing the dialog without a session (Exit, the close box, Alt+F4) ends the process.
    ''' </summary>
    Private Sub LoginFrm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Not ctx.IsAuthenticated Then
            ctx.Logout()
            Environment.Exit(0)
        End If
    End Sub

End Class
