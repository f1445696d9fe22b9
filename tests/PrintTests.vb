Imports Microsoft.Reporting.WinForms

Public Class PrintTests

    ''' <summary>
    ''' Picks the one data source with that name and casts its value to List(Of T); a missing or
    ''' repeated name makes Single throw, and the test fails.
    ''' </summary>
    Private Shared Function Source(Of T)(Report As LocalReport, Name As String) As List(Of T)
        Return CType(Report.DataSources.Single(Function(d) d.Name = Name).Value, List(Of T))
    End Function

    ''' <summary>
    ''' Opens the print screen from the packing-slip query as a user does, for slip 1 (its truck
    ''' checked in), slip 3 (no truck, so no check-in, plate or trucker, and no notes or platform) and a
    ''' slip of its own whose line carries a serial that its order, with an unserialised line, lacks.
    ''' </summary>
    <Theory>
    <InlineData("TlsPrint", GetType(PrintPackingSlipInboundForm), "NorroNor.PackingSlip.rdlc", 40)>
    <InlineData("TlsPrintNoSerial", GetType(PrintPackingSlipInboundNoSerialForm), "NorroNor.PackingSlipNoSerial.rdlc", 39)>
    Public Sub TheSlipShowsItsHeaderLinesAndOwnerWithEveryParameterAndDataSet(Item As String, Layout As Type, Definition As String, Parameters As Integer)
        ' A single session serves the whole test, so the owner in DataSet3 can be compared with it
        ' by reference.
        Dim Session = SeededSession()
        ' Element 1 of the returned array is used as the id of this test's own slip.
        Dim Own = NewOrder("PRINT-SERIAL", 1)(1)
        Using Context As New ContextInbound
            ' Single requires the new slip to have exactly one line, and only that line gets the
            ' serial.
            Context.TIN_PACKING_SLIPLINES.Single(Function(l) l.PSL_PACKINGSLIP_ID = Own).PSL_SERIAL = "SN-9001"
            Context.SaveChanges()
        End Using
        Dim Screen As New QueryTinPackingSlipForm_Mod(Session)
        Screen.Show()
        Try
            For Each Slip In {1L, 3L, Own}
                Screen.TxtPackingSlipId.Text = Slip.ToString
                Screen.BtnSearch.PerformClick()
                SelectRow(Screen.CCLDatagridControl1, "TPS_ID", Slip)
                ' Opening the print screen from the context menu must raise no message.
                Assert.Empty(Answering(Sub() ClickMenu(Screen.CCLDatagridControl1, Item)))
                ' Exactly one form of the layout type must be open; closing it in Finally keeps
                ' this Single valid on the next pass.
                Dim Print = Application.OpenForms.Cast(Of Form).Single(Function(f) f.GetType() Is Layout)
                Try
                    Dim Viewer = CType(Print.Controls.Find("ReportViewer1", True).Single(), ReportViewer)
                    Dim Report = Viewer.LocalReport
                    Assert.Equal(Definition, Report.ReportEmbeddedResource)
                    ' Each layout declares its own number of parameters, 40 or 39, and every one
                    ' must hold a single non-blank value.
                    Assert.Equal(Parameters, Report.GetParameters().Count)
                    Assert.All(Report.GetParameters(), Sub(p) Assert.False(String.IsNullOrWhiteSpace(p.Values.Single()), p.Name))
                    ' Every data set the definition names is bound, and nothing else is.
                    Assert.Equal(Report.GetDataSourceNames().OrderBy(Function(n) n), Report.DataSources.Select(Function(d) d.Name).OrderBy(Function(n) n))

                    Dim Header = Source(Of VIN_INBOUND_PACKINGSLIP_VO1)(Report, "DataSet2").Single()
                    Assert.Equal(Slip, Header.TPS_ID)
                    ' Only slip 1 has a checked-in truck, so only its header carries TTC_CHECK_IN.
                    Assert.Equal(Slip = 1, Header.TTC_CHECK_IN.HasValue)
                    Dim Lines = Source(Of VIN_PACKING_SLIPLINES_VO1)(Report, "DataSet1")
                    Using Context As New ContextInbound
                        ' The lines data set must match the slip's lines not marked deleted,
                        ' counted in a fresh context.
                        Assert.Equal(Context.TIN_PACKING_SLIPLINES.Count(Function(l) l.PSL_PACKINGSLIP_ID = Slip AndAlso l.PSL_DELETED = "N"), Lines.Count)
                    End Using
                    Dim Boxed = Source(Of VIN_PACKING_SLIPLINES_VO1)(Report, "DataSet4")
                    ' DataSet4 holds the serialised lines; only the test's own slip has one, with
                    ' SN-9001, so the others must be empty.
                    Assert.Equal(If(Slip = Own, {"SN-9001"}, New String() {}), Boxed.Select(Function(l) l.PSL_SERIAL))
                    Assert.Same(Session.Owner, Source(Of SWSecure.TMT_OWNERS)(Report, "DataSet3").Single())

                    ' The viewer's single TextBox is read as the rendered text and checked for the
                    ' issuer, owner name and every line description.
                    Dim Shown = Viewer.Controls.OfType(Of TextBox).Single().Text
                    Assert.Contains(Header.TPS_ISSUER, Shown)
                    Assert.Contains(Session.Owner.OWN_NAME, Shown)
                    Assert.All(Lines, Sub(l) Assert.Contains(l.PSL_ITEM_DESCRIPTION, Shown))

                    ' The viewer's own refresh builds the report again from the four data sets only.
                    Assert.Empty(Answering(Sub() Viewer.Controls.OfType(Of ToolStrip).Single().Items(0).PerformClick()))
                    Assert.Equal(4, Report.DataSources.Count)
                Finally
                    ' Closing the print form on every pass, even a failing one, keeps a single
                    ' print form open for the next slip.
                    Print.Close()
                End Try
            Next
        Finally
            ' The query screen is closed even if a slip fails.
            Screen.Close()
        End Try
    End Sub

End Class
