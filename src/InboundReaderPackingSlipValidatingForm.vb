Imports System.Globalization
Imports System.Resources

''' <summary>
''' Certified receipt: the lines of an inbound order of the owner and depot, and each code the reader
''' types (with Enter) received against them through the procedure, which refuses what does not fit.
''' </summary>
Public Class InboundReaderPackingSlipValidatingForm
    Private ctx As SWSecure.SecurityContext
    Private ServiceInbound As New ServiceInbound
    Private Order As VIB_INBOUND_ORDERS_VO1

    Public Sub New(ByRef _ctx As SWSecure.SecurityContext)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ctx = _ctx
        SetResources()
    End Sub

    Private Sub SetResources()
        Using rs As New ResXResourceSet(My.Resources.langFile)
            Text = rs.GetString("InboundReaderPackingSlipValidatingForm")
            LblOrder.Text = rs.GetString("AppIboOrderLbl")
            BtnSearch.Text = rs.GetString("AppSearchBtn")
            LblCode.Text = rs.GetString("AppSkuLbl")
            LblQty.Text = rs.GetString("AppQtyLbl")
        End Using
    End Sub

    Private Sub ApplyCustomStyleDG1()
        For Each column As DataGridViewColumn In DataGridView1.Columns
            column.Visible = False
        Next
        Using rs As New ResXResourceSet(My.Resources.langFile)
            Util.ApplyCustomStyleDColumn(DataGridView1, "MAI_SKU", rs.GetString("InboundReaderPackingSlipValidatingFormSku"), 120, 0)
            Util.ApplyCustomStyleDColumn(DataGridView1, "MAI_DESCRIPTION", rs.GetString("InboundReaderPackingSlipValidatingFormDescription"), 260, 1)
            Util.ApplyCustomStyleDColumn(DataGridView1, "QTY_ORDER", rs.GetString("InboundReaderPackingSlipValidatingFormQty"), 90, 2)
            Util.ApplyCustomStyleDColumn(DataGridView1, "QTY_RECEIVED", rs.GetString("InboundReaderPackingSlipValidatingFormQtyReceived"), 90, 3)
        End Using
    End Sub

    ''' <summary>
    ''' Takes the order whose id is in TxtOrder when it belongs to the owner and depot of the session,
    ''' and shows its lines. Returns Nothing, or the alert when there is no such order.
    ''' </summary>
    Friend Function LoadOrder() As String
        Dim Id As Long
        Order = Nothing
        DataGridView1.DataSource = Nothing
        LblOrderValue.Text = ""
        If Long.TryParse(TxtOrder.Text.Trim(), Id) Then
            Order = ServiceInbound.TibInboundOrdersGetById(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, Id)
        End If
        If Order Is Nothing Then
            Return Util.GetResxMessage("AppMsgBoxNotValidAlert")
        End If
        LblOrderValue.Text = Order.IBO_ORDER & " - " & Order.PRV_NAME
        LoadLines()
        Return Nothing
    End Function

    Private Sub LoadLines()
        DataGridView1.DataSource = ServiceInbound.VibInboundOrderLinesVO2DaoGetList(Order.IBO_ID, 0, 0)
        ApplyCustomStyleDG1()
        TlsDgvCount.Text = ServiceInbound.VibInboundOrderLinesVO2DaoGetListCount(Order.IBO_ID).ToString()
    End Sub

    ''' <summary>
    ''' Receives the quantity of the code read on the chosen order. The procedure validates it (empty
    ''' code, code not in the order, more than is pending) and its message is returned when it refuses;
    ''' on success Nothing is returned and the lines show the new received quantities.
    ''' </summary>
    Friend Function ProcessCode() As String
        Dim Qty As Decimal
        If Order Is Nothing OrElse Not Decimal.TryParse(TxtQty.Text.Trim(), NumberStyles.Number, CultureInfo.CurrentCulture, Qty) Then
            Return Util.GetResxMessage("AppMsgBoxNotValidAlert")
        End If
        Try
            ServiceInbound.sp_process_inbound_line(Order.IBO_ID, TxtCode.Text.Trim(), Qty, ctx.UserName)
        Catch ex As Exception
            Return Util.GetInnerExceptionMessage(ex)
        End Try
        LoadLines()
        Return Nothing
    End Function

    Private Sub ShowAlert(Alert As String)
        MessageBox.Show(Alert, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
    End Sub

    Private Sub SearchOrder()
        Try
            Cursor = Cursors.WaitCursor
            Dim Alert As String = LoadOrder()
            Cursor = Cursors.Default
            If Alert IsNot Nothing Then
                ShowAlert(Alert)
                TxtOrder.SelectAll()
            Else
                TxtCode.Focus()
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            ShowAlert(Util.GetInnerExceptionMessage(ex))
        End Try
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        SearchOrder()
    End Sub

    Private Sub TxtOrder_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtOrder.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SearchOrder()
        End If
    End Sub

    Private Sub TxtCode_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtCode.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            Try
                Dim Alert As String = ProcessCode()
                If Alert IsNot Nothing Then
                    ShowAlert(Alert)
                End If
            Catch ex As Exception
                ShowAlert(Util.GetInnerExceptionMessage(ex))
            End Try
            TxtCode.Clear()
            TxtCode.Focus()
        End If
    End Sub

    Private Sub TxtQty_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtQty.KeyPress
        e.Handled = Util.TxtOnlyNumber(e.KeyChar, CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
    End Sub

End Class
