Imports System.Reflection

''' <summary>
''' The paging grid (stubs/CCLControls) driven through the program's query screens over the seeded
''' database: pager buttons, page size, header sort and the row menu, as a user works them.
''' </summary>
Public Class GridTests
    Implements IDisposable

    Private ReadOnly Runner As System.Threading.SynchronizationContext = System.Threading.SynchronizationContext.Current
    Private ReadOnly Watch As New Timer With {.Interval = 50}
    ''' <summary>
    ''' The texts of the message boxes the screens showed; each box is closed, so an error fails the
    ''' test instead of waiting for a click.
    ''' </summary>
    Private ReadOnly Shown As New List(Of String)

    ''' <summary>
    ''' The Windows Forms context on the test thread, as in the program, so that the screens' background
    ''' workers end on it; the runner's context is put back after each test.
    ''' </summary>
    Public Sub New()
        System.Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        AddHandler Watch.Tick, Sub()
                                   For Each Box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                       Shown.Add(CStr(Box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Box)))
                                       Box.Close()
                                   Next
                               End Sub
        Watch.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Watch.Dispose()
        System.Threading.SynchronizationContext.SetSynchronizationContext(Runner)
    End Sub

    Private Sub Pager(Grid As CCLControls.CCLDatagridControl, Text As String)
        Grid.Controls.OfType(Of ToolStrip)().SelectMany(Function(s) s.Items.OfType(Of ToolStripButton)()).First(Function(b) b.Text = Text).PerformClick()
        Assert.Empty(Shown)
    End Sub

    Private Sub HeaderClick(Grid As CCLControls.CCLDatagridControl, Column As String)
        Dim View = Grid.CCLDataGridView
        GetType(DataGridView).GetMethod("OnColumnHeaderMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(View,
            {New DataGridViewCellMouseEventArgs(View.Columns(Column).Index, -1, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
        Assert.Empty(Shown)
    End Sub

    ''' <summary>
    ''' A right-click on the row, then the grid's row menu shown over it.
    ''' </summary>
    Private Sub OpenMenu(Grid As CCLControls.CCLDatagridControl, RowIndex As Integer)
        Dim View = Grid.CCLDataGridView
        GetType(DataGridView).GetMethod("OnCellMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(View,
            {New DataGridViewCellMouseEventArgs(1, RowIndex, 1, 1, New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))})
        Grid.CCLMenu.Show(View, New System.Drawing.Point(5, 5))
        Application.DoEvents()
        Assert.Empty(Shown)
    End Sub

    Private Shared Function Column(Grid As CCLControls.CCLDatagridControl, Name As String) As String()
        Return Grid.CCLDataGridView.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(Name).Value)).ToArray()
    End Function

    Private Function OpenProviders() As TmtProvidersForm
        Dim Form As New TmtProvidersForm(SeededSession())
        Form.Show()
        Dim Until = Date.Now.AddSeconds(30)
        Do Until Form.BtnSearch.Enabled OrElse Date.Now > Until
            Application.DoEvents()
        Loop
        Form.CCLDatagridControl1.CCLPaginacionCantidadRegistros = 2
        Form.BtnSearch.PerformClick()
        Assert.Empty(Shown)
        Return Form
    End Function

    <Fact>
    Public Sub TheLpnLinesOfASlipSortByTheirHeaders()
        Dim Screen As New QueryTinPackingSlipLpnForm(SeededSession())
        Screen.Show()
        Try
            Screen.DtpDateFrom.Checked = False
            Screen.TxtPackingSlipId.Text = "2"
            Screen.BtnSearch.PerformClick()
            Dim Lines = Screen.CCLDatagridControl2
            ' Slip 2: LPN0000003 for 12, LPN0000004 for 8, LPN0000005 for 5.
            Dim Up = {"LPN0000003", "LPN0000004", "LPN0000005"}
            Dim Down = Up.Reverse().ToArray()
            Assert.Equal(Up, Column(Lines, "LPN_CODE"))
            HeaderClick(Lines, "LPN_CODE")
            Assert.Equal(Down, Column(Lines, "LPN_CODE"))
            HeaderClick(Lines, "PSL_QTY_PR")
            Assert.Equal(Down, Column(Lines, "LPN_CODE"))
            HeaderClick(Lines, "PSL_QTY_PR")
            Assert.Equal(Up, Column(Lines, "LPN_CODE"))
        Finally
            Screen.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ProvidersPageAndSortThroughTheGrid()
        Using Form = OpenProviders()
            Dim Grid = Form.CCLDatagridControl1
            Assert.Equal(3L, Grid.CantidadTotalFilasEstimadas)
            Assert.Equal({"PRV001", "PRV002"}, Column(Grid, "PRV_UID"))
            Pager(Grid, ">")
            Assert.Equal({"PRV003"}, Column(Grid, "PRV_UID"))
            Pager(Grid, "|<")
            Assert.Equal({"PRV001", "PRV002"}, Column(Grid, "PRV_UID"))

            ' A header sorts from the first page; a second click on it turns the direction.
            Pager(Grid, ">|")
            HeaderClick(Grid, "PRV_NAME")
            Assert.Equal({"Ferretería Atlas", "Herrajes Antiguos"}, Column(Grid, "PRV_NAME"))
            HeaderClick(Grid, "PRV_NAME")
            Assert.Equal({"Suministros Iberia", "Herrajes Antiguos"}, Column(Grid, "PRV_NAME"))
            Assert.Equal("PRV_NAME DESC", Grid.CCLOrdenamiento(""))
        End Using
    End Sub

    <Fact>
    Public Sub RefreshPastTheLastPageMovesBackToTheLastPage()
        Using Form = OpenProviders()
            Dim Grid = Form.CCLDatagridControl1
            Pager(Grid, ">")
            Form.CmbState.SelectedValue = "A"
            Pager(Grid, "Refrescar")
            Assert.Equal(2L, Grid.CantidadTotalFilasEstimadas)
            Assert.Equal({"PRV001", "PRV002"}, Column(Grid, "PRV_UID"))
            Assert.Equal(0L, Grid.CCLPaginacionRegistroInicial(False))
        End Using
    End Sub

    <Fact>
    Public Sub TaskRowMenuOpensOnTheClickedRowWithItsUserChecked()
        Using Form As New QueryTibInboundTasksForm_Mod(SeededSession())
            Form.Show()
            Form.ChkAllStates.Checked = True
            Form.BtnSearch.PerformClick()
            Assert.Empty(Shown)
            Dim Grid = Form.CCLDatagridControl1
            Dim Ids = Column(Grid, "TSK_ID")
            Dim Users = CType(Grid.CCLMenu.Items("UserToolStripMenuItem"), ToolStripMenuItem).DropDownItems

            OpenMenu(Grid, Array.IndexOf(Ids, "1"))
            Assert.Equal("1", Grid.FilaActual("TSK_ID"))
            Assert.EndsWith("(1)", Grid.CCLMenu.Items("TlsTaskPriority").Text)
            Assert.Equal({"UNameToolStripMenuItem_oper1*2"}, Users.Cast(Of ToolStripMenuItem)().Where(Function(i) i.Checked).Select(Function(i) i.Name).ToArray())
            Grid.CCLMenu.Close()

            ' A task without a user: its row carries 0 and "" for the missing user, and no user is checked.
            OpenMenu(Grid, Array.IndexOf(Ids, "4"))
            Assert.Equal(0L, Grid.FilaActual("TSK_USER_ID"))
            Assert.Equal("", Grid.FilaActual("USR_NAME"))
            Assert.NotEmpty(Users)
            Assert.DoesNotContain(Users.Cast(Of ToolStripMenuItem)(), Function(i) i.Checked)
            Grid.CCLMenu.Close()
        End Using
    End Sub

End Class
