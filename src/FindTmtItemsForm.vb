' Lets the user search items page by page and collect chosen rows into a basket list that the
' shadowing ShowDialog returns to the caller. On load, the search button is disabled and a
' BackgroundWorker fetches item types and units of measure off the UI thread. When the worker
' completes, the type combo is bound, both grids are styled and the search button is re-enabled.
' Search fills DataGridView1 one page of Range rows at a time from CurrentIndex and sets the
' paging buttons from the filter's row count. AddItemToList and BtnDeleted_Click keep the list l
' and the hashtable hItems in step, so each MAI_ID appears at most once in the basket.
Imports System.ComponentModel

Public Class FindTmtItemsForm

#Region "Declarations"

    Private ctx As SWSecure.SecurityContext
    ''' <summary>
    ''' Basket shown in DgvAddedItem and returned by ShowDialog; set to Nothing on cancel so the
    ''' caller receives Nothing.
    ''' </summary>
    Dim l As List(Of VMT_ITEMS_VO1) = New List(Of VMT_ITEMS_VO1)
    Dim OwnerId As Long
    Private ServiceInbound As IServiceInbound = New ServiceInbound
    ''' <summary>
    ''' Page size: each Search requests at most this many rows starting at CurrentIndex, and the
    ''' previous and next buttons move CurrentIndex by this amount.
    ''' </summary>
    Private Range As Long = 100
    Private CurrentIndex As Long = 0
    ''' <summary>
    ''' Row count for the current filter, as returned by the service; -1 until the first Search
    ''' runs.
    ''' </summary>
    Private EstimatedRowCount As Long = -1
    Private WithEvents BackgroundWorker1 As New BackgroundWorker
    Private ItemTypes As List(Of TMT_ITEM_TYPES_VL)
    Private Uoms As List(Of TIN_UOMS_VL)
    ''' <summary>
    ''' Keyed by MAI_ID, mirroring l, so an item already in the basket is not added twice.
    ''' </summary>
    Private hItems As Hashtable = New Hashtable
#End Region

#Region "Form"

    ''' <summary>
    ''' SetResources must follow InitializeComponent because it writes to the designer-created
    ''' controls.
    ''' </summary>
    Public Sub New(ByRef _ctx As SWSecure.SecurityContext, ByRef _OwnerId As Long)
        InitializeComponent()
        ctx = _ctx
        OwnerId = _OwnerId
        SetResources()
    End Sub
    Private Sub LoadValuesForm()
        Try
            LblRange.Text = ""
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Search stays disabled until BackgroundWorker1_RunWorkerCompleted re-enables it, because
    ''' Search reads CmbTypeItem and the grid styling needs Uoms, and both are filled only by the
    ''' worker.
    ''' </summary>
    Private Sub FindTmtItemsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor

            LoadValuesForm()
            StartWorker1()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub SetResources()

        Using rm = New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = rm.GetString("TmtItemsFindFrm")
            LblTitle.Text = rm.GetString("TmtItemsFindFrm")
            BtnSearch.Text = rm.GetString("AppSearchBtn")
            BtnSelect.Text = rm.GetString("AppSelectBtn")
            BtnCancel.Text = rm.GetString("AppCancelBtn")
            BtnAdd.Text = rm.GetString("AppAddToListBtn")
            BtnDeleted.Text = rm.GetString("AppDeleteBtn")

            LblSku.Text = rm.GetString("TmtItemsSkuLbl")
            LblSku2.Text = rm.GetString("TmtItemsSku2Lbl")
            LblDescription.Text = rm.GetString("TmtItemsDescriptionLbl")
            LblTypeItem.Text = rm.GetString("TmtItemsTypeItemLbl")
            LblItemToList.Text = rm.GetString("ItemToListLbl")

            LblPathMenu.Text = rm.GetString("TmtItemsFindPathMenuLbl")
        End Using

    End Sub
#End Region

#Region "Methods"

    ''' <summary>
    ''' Fetches the page at CurrentIndex for the current filter, then asks for the total count to
    ''' set the label and buttons. Example with Range 100 and a count of 250: at index 100 the label
    ''' reads "101-200 … 250" and next stays enabled because 250 &gt; 200. At index 200 it reads
    ''' "201-250" and next is disabled because 250 &gt; 300 is false.
    ''' </summary>
    Private Sub Search()
        Try
            Me.Cursor = Cursors.WaitCursor
            BtnSearch.Enabled = False

            Dim ItemTypeId As Long

            ' The combo's value member is ITT_ID, so the selected item type's id becomes the type
            ' filter.
            ItemTypeId = CLng(CmbTypeItem.SelectedValue)

            ' Scoped to ctx.Owner.OWN_ID; the two Nothing/0 arguments are passed unchanged to the
            ' service.
            DataGridView1.DataSource = ServiceInbound.TmtItemsGetFilter(ctx.Owner.OWN_ID, CurrentIndex, Range, TxtSku.Text.Trim(), TxtDescription.Text, ItemTypeId, Nothing, 0, TxtSku2.Text.Trim())
            ApplyCustomStyleDG1()

            EstimatedRowCount = ServiceInbound.TmtItemsGetCountByFilter(ctx.Owner.OWN_ID, TxtSku.Text, TxtDescription.Text, ItemTypeId, Nothing, 0, Nothing, TxtSku2.Text.Trim())

            If DataGridView1.Rows.Count > 0 Then
                BtnSelect.Enabled = True
            Else
                BtnSelect.Enabled = False
            End If

            BtnRefresh.Enabled = EstimatedRowCount <> 0
            BtnPreviousRange.Enabled = CurrentIndex <> 0
            BtnNextRange.Enabled = EstimatedRowCount > CurrentIndex + Range

            ' With no matches the label starts at 0 ("0-0 … 0") instead of CurrentIndex + 1, which
            ' would give the misleading "1-0".
            If EstimatedRowCount = 0 Then
                LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex, Math.Min(CurrentIndex + Range, EstimatedRowCount),
                                           Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
            Else
                LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex + 1, Math.Min(CurrentIndex + Range, EstimatedRowCount),
                                           Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
            End If

        Catch ex As Exception
            Throw ex
        Finally
            ' Runs even when the service call throws, so the button and cursor are never left in
            ' the busy state.
            BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Hides every bound column and then re-shows only the styled ones. A column added to
    ''' VMT_ITEMS_VO1 therefore stays hidden until it gets its own call here.
    ''' </summary>
    Private Sub ApplyCustomStyleDG1()
        For Each column As DataGridViewColumn In DataGridView1.Columns
            column.Visible = False
        Next
        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Dim hdCaption As Drawing.Color

        Using rm As New Resources.ResXResourceSet(My.Resources.langFile)
            Util.ApplyCustomStyleDColumn(DataGridView1, "MAI_SKU", rm.GetString("TmtItemsSkuLbl"), 70, 1, True, hdCaption)
            Util.ApplyCustomStyleDColumn(DataGridView1, "MAI_SKU2", rm.GetString("TmtItemsSku2Lbl"), 70, 2, True, hdCaption)
            Util.ApplyCustomStyleDColumn(DataGridView1, "MAI_DESCRIPTION", rm.GetString("TmtItemsDescriptionLbl"), 200, 3, True, hdCaption)
            ' Shows MAI_UOM_PR_ID as a combo column looked up in Uoms (UOM_ID to UOM_DESCRIPTION),
            ' so Uoms must already be loaded by the worker.
            Util.ApplyCustomStyleComboBoxColumn(DataGridView1, Uoms, "UOM_PR", "MAI_UOM_PR_ID",
                                                rm.GetString("TmtItemsUomPrLbl"), "UOM_DESCRIPTION", "UOM_ID", 120, 4, True)

            Util.ApplyCustomStyleDColumn(DataGridView1, "MAI_STATE", rm.GetString("TmtItemsStateLbl"), 70, 5, True, hdCaption)

        End Using

    End Sub

    Private Sub ApplyCustomStyleDG2()
        For Each column As DataGridViewColumn In DgvAddedItem.Columns
            column.Visible = False
        Next
        DataGridView1.ReadOnly = True

        Dim hdCaption As Drawing.Color

        Using rm As New Resources.ResXResourceSet(My.Resources.langFile)
            Util.ApplyCustomStyleDColumn(DgvAddedItem, "MAI_SKU", rm.GetString("TmtItemsSkuLbl"), 70, 1, True, hdCaption)
            Util.ApplyCustomStyleDColumn(DgvAddedItem, "MAI_SKU2", rm.GetString("TmtItemsSku2Lbl"), 70, 2, True, hdCaption)
            Util.ApplyCustomStyleDColumn(DgvAddedItem, "MAI_DESCRIPTION", rm.GetString("TmtItemsDescriptionLbl"), 200, 3, True, hdCaption)
            Util.ApplyCustomStyleComboBoxColumn(DgvAddedItem, Uoms, "UOM_PR", "MAI_UOM_PR_ID",
                                                rm.GetString("TmtItemsUomPrLbl"), "UOM_DESCRIPTION", "UOM_ID", 120, 4, True)
            ' Passes False where the other columns pass True, and gives the column its own colour;
            ' this quantity column is the one CountQty totals.
            Util.ApplyCustomStyleDColumn(DgvAddedItem, "MAI_QTY_AVAILABLE", rm.GetString("VinLpnsVo1QtyAvailbaleLbl"), 110, 4, False, Drawing.Color.PaleGoldenrod)
            Util.ApplyCustomStyleDColumn(DgvAddedItem, "MAI_STATE", rm.GetString("TmtItemsStateLbl"), 70, 5, True, hdCaption)

        End Using

    End Sub

#End Region

#Region "Event Methods"

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        l = Nothing

        Me.Close()
    End Sub

    ''' <summary>
    ''' RunWorkerAsync throws if the worker is already running, so a second call while busy is
    ''' ignored.
    ''' </summary>
    Public Sub StartWorker1()
        If BackgroundWorker1.IsBusy Then
            Exit Sub
        End If
        BackgroundWorker1.RunWorkerAsync()
    End Sub


    ''' <summary>
    ''' Runs on a worker thread and only assigns fields; the controls are touched only in
    ''' RunWorkerCompleted, which runs on the UI thread.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ItemTypes = ServiceInbound.TmtItemTypesGetCList(ctx.Owner.OWN_ID)
            Uoms = ServiceInbound.TinUomsGetCList

        Catch ex As Exception
            Throw
        End Try

    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' An exception from DoWork arrives here as e.Error; rethrowing it sends it to the
            ' Catch below, which shows the message.
            If e.Error IsNot Nothing Then Throw e.Error

            CmbTypeItem.DataSource = ItemTypes.ToArray
            CmbTypeItem.DisplayMember = "ITT_DESCRIPTION"
            CmbTypeItem.ValueMember = "ITT_ID"
            ' Throws if the service returned no item types; the Catch then shows the error, and
            ' the Finally still enables searching.
            CmbTypeItem.SelectedIndex = 0

            ' An empty typed list gives the grid its VMT_ITEMS_VO1 columns, so it can be styled
            ' before any search.
            DataGridView1.DataSource = New List(Of VMT_ITEMS_VO1)
            ApplyCustomStyleDG1()

            ' The basket stays bound to l, so its styled columns (the editable quantity) stay too.
            DgvAddedItem.DataSource = New BindingSource With {.DataSource = l, .AllowNew = False}
            ApplyCustomStyleDG2()

        Catch ex As Exception
            CCLControls.CCLUtilidades.ShowError(ex.Message)
        Finally

            TxtSku.Focus()
            BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
        End Try

    End Sub
    Private Sub DataGridView1_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        If DataGridView1.SelectedRows.Count > 0 Then
            BtnSelect.Enabled = True
        Else
            BtnSelect.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Shadows Form.ShowDialog to return the basket rather than a DialogResult: the collected items
    ''' after Select or a normal close, Nothing after Cancel.
    ''' </summary>
    Public Function ShowDialog() As List(Of VMT_ITEMS_VO1)
        MyBase.ShowDialog()
        Return l
    End Function

   
    ''' <summary>
    ''' Totals the MAI_QTY_AVAILABLE cells across the basket. An empty cell adds 0, and a value
    ''' whose text cannot be parsed as a Decimal throws to the caller.
    ''' </summary>
    Private Sub CountQty()
        Try

            Dim qty As Decimal = Nothing

            For Each row As Windows.Forms.DataGridViewRow In DgvAddedItem.Rows
                If row.Cells("MAI_QTY_AVAILABLE").Value Is Nothing Then
                    qty += 0
                Else
                    qty += Decimal.Parse(CStr(row.Cells("MAI_QTY_AVAILABLE").Value))
                End If
            Next
            LblTotalValue.Text = CStr(qty)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub BtnCancel_Click_1(sender As Object, e As EventArgs) Handles BtnCancel.Click
        BtnCancel_Click(sender, e)
    End Sub

    Private Sub BtnSelect_Click(sender As Object, e As EventArgs) Handles BtnSelect.Click
        ' DialogResult is set before the check; the form closes only when a search row is
        ' selected, and the caller still receives l.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        If Me.DataGridView1.SelectedRows.Count > 0 Then
            Me.Close()
        End If
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        CurrentIndex = 0
        Search()
    End Sub

    ''' <summary>
    ''' Does nothing when the last search found no rows; otherwise it reloads the same page.
    ''' </summary>
    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        If EstimatedRowCount = 0 Then
        Else
            Search()
        End If
    End Sub

    Private Sub BtnPreviousRange_Click(sender As Object, e As EventArgs) Handles BtnPreviousRange.Click
        ' Steps back one page. Because CurrentIndex only moves in steps of Range, this lands on a
        ' page start (e.g. 200 becomes 100), and falling to 0 is clamped.
        If (CurrentIndex - Range) >= 0 Then
            CurrentIndex = CurrentIndex - Range
        Else
            BtnPreviousRange.Enabled = False
            CurrentIndex = 0
        End If
        Search()
    End Sub

    Private Sub BtnNextRange_Click(sender As Object, e As EventArgs) Handles BtnNextRange.Click
        ' Advances only while rows remain past the current page; otherwise it disables the button
        ' and re-runs the same page.
        If CurrentIndex + Range < EstimatedRowCount Then
            CurrentIndex = CurrentIndex + Range
        Else
            BtnNextRange.Enabled = False
        End If
        Search()
    End Sub

    Private Sub TxtSku_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TxtSku.KeyUp, TxtDescription.KeyUp
        If e.KeyValue = Keys.Enter AndAlso BtnSearch.Enabled Then
            ' A new search starts again from the first page. Only TxtSku and
            ' TxtDescription are wired to this handler.
            CurrentIndex = 0
            Search()
        End If
    End Sub
    ''' <summary>
    ''' Adds each selected search row not already keyed in hItems to both l and hItems. The bound
    ''' object itself is stored, so BtnDeleted_Click can remove it from l by the same reference.
    ''' </summary>
    Private Sub AddItemToList()

        If DataGridView1.SelectedRows.Count > 0 Then

            Dim at As VMT_ITEMS_VO1

            For Each row As DataGridViewRow In DataGridView1.SelectedRows

                at = CType(row.DataBoundItem, VMT_ITEMS_VO1)
                If Not hItems.Contains(at.MAI_ID) Then

                    Dim v As VMT_ITEMS_VO1 = CType(row.DataBoundItem, VMT_ITEMS_VO1)
                    l.Add(v)
                    hItems.Add(at.MAI_ID, at)
                End If
            Next

            ' The binding is refreshed each time so the grid shows the current contents of l.
            CType(DgvAddedItem.DataSource, BindingSource).ResetBindings(False)

            Using rm = New Resources.ResXResourceSet(My.Resources.langFile)

                ' The count label is refreshed after the rebind so it reflects the new basket
                ' size.
                TlsAddToList.Text = rm.GetString("AppRowCountLbl") & CStr(DgvAddedItem.RowCount)

            End Using

        End If

    End Sub
    Private Sub BtnAdd_Click(sender As Object, e As EventArgs) Handles BtnAdd.Click
        AddItemToList()
    End Sub
    ''' <summary>
    ''' Removes each selected basket row from hItems and l together, so the item can be added again
    ''' later, then rebinds and updates the count label.
    ''' </summary>
    Private Sub BtnDeleted_Click(sender As Object, e As EventArgs) Handles BtnDeleted.Click
        If DgvAddedItem.SelectedRows.Count > 0 Then
            Dim at As VMT_ITEMS_VO1

            For Each row As DataGridViewRow In DgvAddedItem.SelectedRows
                at = CType(row.DataBoundItem, VMT_ITEMS_VO1)
                hItems.Remove(at.MAI_ID)
                l.Remove(at)
            Next
            CType(DgvAddedItem.DataSource, BindingSource).ResetBindings(False)

            Using rm = New Resources.ResXResourceSet(My.Resources.langFile)
                TlsAddToList.Text = rm.GetString("AppRowCountLbl") & CStr(DgvAddedItem.RowCount)
            End Using
        End If

    End Sub

    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        AddItemToList()
    End Sub

    ''' <summary>
    ''' Any edit to a basket cell recomputes the total. A parse failure from CountQty is shown as a
    ''' message instead of escaping the grid event.
    ''' </summary>
    Private Sub DgvAddedItem_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DgvAddedItem.CellValueChanged
        Try
            CountQty()
        Catch ex As Exception
            CCLControls.CCLUtilidades.ShowError(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Raised when the grid cannot commit a cell value; it warns the user with the localized
    ''' message and then recomputes the total.
    ''' </summary>
    Private Sub DgvAddedItem_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DgvAddedItem.DataError
        Using rm = New Resources.ResXResourceSet(My.Resources.langFile)
            Dim rwHU As DataGridViewRow = DgvAddedItem.Rows(e.RowIndex)
            MessageBox.Show(rm.GetString("TibInboundDgvNumberError"), "Alert", MessageBoxButtons.OK)
            e.Cancel = False
            CountQty()
        End Using
    End Sub
#End Region


End Class
