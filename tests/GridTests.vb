Imports System.Reflection

''' <summary>
''' The paging grid (stubs/CCLControls) driven through the program's query screens over the seeded
''' database: pager buttons, page size, header sort and the row menu, as a user works them.
''' </summary>
Public Class GridTests
    Implements IDisposable

    Private ReadOnly Runner As System.Threading.SynchronizationContext = System.Threading.SynchronizationContext.Current

    ''' <summary>
    ''' The Windows Forms context on the test thread, as in the program, so that the screens' background
    ''' workers end on it; the runner's context is put back after each test.
    ''' </summary>
    Public Sub New()
        System.Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        System.Threading.SynchronizationContext.SetSynchronizationContext(Runner)
    End Sub

    Private Shared Function Session() As SWSecure.SecurityContext
        Return New SWSecure.SecurityContext With {.UserName = "admin", .IsAuthenticated = True,
            .Owner = New SWSecure.TMT_OWNERS With {.OWN_ID = 1, .OWN_NAME = "Norte Distribución"},
            .Depot = New SWSecure.TMT_DEPOTS With {.DPT_ID = 1}, .Plant = New SWSecure.TMT_PLANTS With {.PLT_ID = 1}}
    End Function

    ''' <summary>
    ''' Runs an action on the screen; a message box it opens is closed and its text returned, so an
    ''' error fails the test instead of waiting for a click.
    ''' </summary>
    Private Shared Function Run(Action As Action) As String
        Dim Shown As String = Nothing
        Using Watch As New Timer With {.Interval = 50}
            AddHandler Watch.Tick, Sub()
                                       For Each Box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                           Shown = CStr(Box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Box))
                                           Box.Close()
                                       Next
                                   End Sub
            Watch.Start()
            Action()
            Application.DoEvents()
        End Using
        Return Shown
    End Function

    Private Shared Sub Pager(Grid As CCLControls.CCLDatagridControl, Text As String)
        Dim Button = Grid.Controls.OfType(Of ToolStrip)().SelectMany(Function(s) s.Items.OfType(Of ToolStripButton)()).First(Function(b) b.Text = Text)
        Assert.Null(Run(Sub() Button.PerformClick()))
    End Sub

    Private Shared Sub HeaderClick(Grid As CCLControls.CCLDatagridControl, Column As String)
        Dim View = Grid.CCLDataGridView
        Dim Click = GetType(DataGridView).GetMethod("OnColumnHeaderMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        Assert.Null(Run(Sub() Click.Invoke(View, {New DataGridViewCellMouseEventArgs(View.Columns(Column).Index, -1, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})))
    End Sub

    ''' <summary>
    ''' A right-click on the row, then the grid's row menu shown over it.
    ''' </summary>
    Private Shared Sub OpenMenu(Grid As CCLControls.CCLDatagridControl, RowIndex As Integer)
        Dim View = Grid.CCLDataGridView
        Dim MouseDown = GetType(DataGridView).GetMethod("OnCellMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance)
        Assert.Null(Run(Sub()
                            MouseDown.Invoke(View, {New DataGridViewCellMouseEventArgs(1, RowIndex, 1, 1, New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))})
                            Grid.CCLMenu.Show(View, New System.Drawing.Point(5, 5))
                        End Sub))
    End Sub

    Private Shared Function Column(Grid As CCLControls.CCLDatagridControl, Name As String) As String()
        Return Grid.CCLDataGridView.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(Name).Value)).ToArray()
    End Function

    Private Shared Function OpenProviders() As TmtProvidersForm
        Dim Form As New TmtProvidersForm(Session())
        Form.Show()
        Dim Until = Date.Now.AddSeconds(30)
        Do Until Form.BtnSearch.Enabled OrElse Date.Now > Until
            Application.DoEvents()
        Loop
        Assert.Null(Run(Sub() Form.CCLDatagridControl1.CCLPaginacionCantidadRegistros = 2))
        Assert.Null(Run(Sub() Form.BtnSearch.PerformClick()))
        Return Form
    End Function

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
        Using Form As New QueryTibInboundTasksForm_Mod(Session())
            Form.Show()
            Form.ChkAllStates.Checked = True
            Assert.Null(Run(Sub() Form.BtnSearch.PerformClick()))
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
