''' <summary>
''' The picker screens, opened as a caller would against the seeded database: the item picker
''' with its basket, the truck picker, and the providers of the owner.
''' </summary>
Public Class PickerScreenTests

    <Fact>
    Public Sub TheItemPickerSearchesFillsTheBasketAndReturnsIt()
        ' Basket stays Nothing unless the dialog closes through BtnSelect and hands its list back;
        ' the assertions after Driving read it only once the dialog has closed.
        Dim Basket As List(Of VMT_ITEMS_VO1) = Nothing
        ' Collects whatever Answering reports for each basket edit, so the test can check that
        ' only the refused quantity produced a message.
        Dim Shown As New List(Of String)
        ' The first lambda works the open picker and the second opens it modally with ShowDialog,
        ' keeping its return value in Basket for the checks after the call.
        Driving(Of FindTmtItemsForm)(
            Sub(Picker)
                ' Nothing is read until the search button is enabled, so the type combo can be
                ' compared with the first dropdown value on the next line.
                WaitFor(Function() Picker.BtnSearch.Enabled)
                Assert.Equal(Util.DropDownListFirstValue()(0), Picker.CmbTypeItem.Text)
                ' The prefix "A-" has to find exactly the three seeded SKUs A-100, A-200 and
                ' A-900; the rows are sorted before comparing, so grid order does not matter.
                Picker.TxtSku.Text = "A-"
                Picker.BtnSearch.PerformClick()
                Assert.Equal({"A-100", "A-200", "A-900"}, Picker.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("MAI_SKU").Value)).OrderBy(Function(s) s))
                ' With three rows shown from the first, the range label starts "1-3 ".
                Assert.StartsWith("1-3 ", Picker.LblRange.Text)
                Assert.Equal(Text("TmtItemsSkuLbl"), Picker.DataGridView1.Columns("MAI_SKU").HeaderText)
                ' MAI_ID must stay in the grid but hidden, and UOM_PR must appear exactly once, so
                ' a duplicated column fails the count.
                Assert.False(Picker.DataGridView1.Columns("MAI_ID").Visible)
                Assert.Equal(1, Picker.DataGridView1.Columns.Cast(Of DataGridViewColumn).Count(Function(c) c.Name = "UOM_PR"))

                ' Clearing the SKU and searching by description M6 and type 1 must still return
                ' both A-100 and A-200, because both are selected below.
                Picker.TxtSku.Text = ""
                Picker.TxtDescription.Text = "M6"
                Picker.CmbTypeItem.SelectedValue = 1L
                Picker.BtnSearch.PerformClick()
                ' A-200 is added twice and A-100 once, yet the basket holds two rows, so a
                ' repeated add does not create a second line.
                SelectOnly(Picker.DataGridView1, Function(r) CStr(r.Cells("MAI_SKU").Value) = "A-200")
                Picker.BtnAdd.PerformClick()
                Picker.BtnAdd.PerformClick()
                SelectOnly(Picker.DataGridView1, Function(r) CStr(r.Cells("MAI_SKU").Value) = "A-100")
                Picker.BtnAdd.PerformClick()
                Assert.Equal(2, Picker.DgvAddedItem.Rows.Count)
                ' Deleting the selected A-200 leaves A-100 as the only basket row, which the
                ' Rows(0) quantity cell below depends on.
                SelectOnly(Picker.DgvAddedItem, Function(r) CStr(r.Cells("MAI_SKU").Value) = "A-200")
                Picker.BtnDeleted.PerformClick()
                Assert.Equal(1, Picker.DgvAddedItem.Rows.Count)

                ' A quantity typed in the basket counts in the total; a bad one is refused.
                Dim Quantity = Picker.DgvAddedItem.Rows(0).Cells("MAI_QTY_AVAILABLE")
                ' Each pass selects the quantity cell, types the value and commits with EndEdit:
                ' "7" is accepted and "siete" is not a number, so only the second pass should
                ' raise a message.
                For Each Typed In {"7", "siete"}
                    Picker.DgvAddedItem.CurrentCell = Quantity
                    Picker.DgvAddedItem.BeginEdit(True)
                    Picker.DgvAddedItem.EditingControl.Text = Typed
                    Shown.AddRange(Answering(Sub() Picker.DgvAddedItem.EndEdit()))
                    ' Cancelling after each commit throws away the refused text, so the cell and
                    ' the total keep the accepted 7.
                    Picker.DgvAddedItem.CancelEdit()
                Next
                ' One line of 7 units gives a total of 7.
                Assert.Equal(7D, Decimal.Parse(Picker.LblTotalValue.Text))
                Picker.BtnSelect.PerformClick()
            End Sub,
            Sub() Basket = New FindTmtItemsForm(SeededSession(), 1).ShowDialog())
        ' Only one message arrives, the number error text, and it comes from "siete".
        Assert.Equal({Text("TibInboundDgvNumberError")}, Shown)
        ' The returned basket holds only A-100, carrying the typed 7 as its quantity.
        Assert.Equal({"A-100"}, Basket.Select(Function(i) i.MAI_SKU))
        Assert.Equal(7D, Basket.Single().MAI_QTY_AVAILABLE)
    End Sub

    <Fact>
    Public Sub TheTruckPickerFindsTrucksNotYetCheckedInAndReturnsTheChosenOne()
        ' A truck of the owner's carrier 1, driven by trucker 2, not checked in yet.
        Dim Plate = "T" & (Date.Now.Ticks Mod 1000000)
        Dim Truck As Long
        Using Context As New ContextInbound
            ' The new id is the current maximum plus one, so the table must already hold at least
            ' one seeded row.
            Truck = Context.TMT_TRAFFIC_CONTROL.Max(Function(t) t.TTC_ID) + 1
            ' Carrier 1, trucker 2, state PE and no check-in make this the truck that every filter
            ' set below should still find.
            Context.TMT_TRAFFIC_CONTROL.Add(New TMT_TRAFFIC_CONTROL With {.TTC_ID = Truck, .TTC_CARRIER_ID = 1, .TTC_TRUCKER_ID = 2, .TTC_PLANT_ID = 1,
                .TTC_PLATE = Plate, .TTC_DATE = Date.Today, .TTC_STATE = "PE", .TTC_CREATED_BY = "admin", .TTC_CREATED_ON = Date.Now,
                .TTC_MODIFIED_BY = "admin", .TTC_MODIFIED_ON = Date.Now, .TTC_VERSION = 1, .TTC_DELETED = "N"})
            Context.SaveChanges()
        End Using
        Dim Chosen As VMT_TRAFFIC_CONTROL_VO1 = Nothing
        Driving(Of FindTmtTrafficControlForm)(
            Sub(Picker)
                WaitFor(Function() Picker.BtnSearch.Enabled)
                ' The carrier and trucker boxes offer the seeded names through their autocomplete
                ' lists.
                Assert.Contains("Logística Express", Picker.TxtCarriers.AutoCompleteCustomSource.Cast(Of String))
                Assert.Contains("Ana Gómez", Picker.TxtTrucker.AutoCompleteCustomSource.Cast(Of String))
                ' Truck 1 has checked in already, truck 2 is not of the owner's carriers.
                Picker.BtnSearch.PerformClick()
                ' An unfiltered search must list the new plate and neither seeded plate.
                Dim Plates = Picker.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("TTC_PLATE").Value)).ToList()
                Assert.Contains(Plate, Plates)
                Assert.DoesNotContain("1234ABC", Plates)
                Assert.DoesNotContain("5678DEF", Plates)
                ' Filtering on "Logística" returns no rows, while the same truck is found below
                ' under "Transportes", so the carrier filter matches by carrier name.
                Picker.TxtCarriers.Text = "Logística"
                Picker.BtnSearch.PerformClick()
                Assert.Equal(0, Picker.DataGridView1.Rows.Count)
                ' An id too long for a number is refused with a message; each label stands beside its box.
                Picker.TxtTruckerUid.Text = "12345678901234567890"
                Assert.Single(Answering(Sub() Picker.BtnSearch.PerformClick()))
                ' The trucker box and its label must sit in the same row of TableLayoutPanel2.
                Assert.Equal(Picker.TableLayoutPanel2.GetRow(Picker.TxtTrucker), Picker.TableLayoutPanel2.GetRow(Picker.LblTrucker))
                ' With carrier, trucker name, trucker id, plate and state all set at once, the new
                ' truck must still pass every filter.
                Picker.TxtCarriers.Text = "Transportes"
                Picker.TxtTrucker.Text = "Ana"
                Picker.TxtTruckerUid.Text = "1002"
                Picker.TxtPlate.Text = Plate
                Picker.CmbState.SelectedValue = "PE"
                Picker.BtnSearch.PerformClick()
                ' Every row is selected; the plate filter leaves only the new truck, so that row
                ' is the one BtnSelect returns.
                SelectOnly(Picker.DataGridView1, Function(r) True)
                Picker.BtnSelect.PerformClick()
            End Sub,
            Sub() Chosen = New FindTmtTrafficControlForm(SeededSession()).ShowDialog())
        ' The returned row is the inserted truck, joined to its trucker's name.
        Assert.Equal(Truck, Chosen.TTC_ID)
        Assert.Equal("Ana Gómez", Chosen.TRK_NAME)
    End Sub

    <Fact>
    Public Sub ProvidersOfTheOwnerAreFoundByNameContactIdAndState()
        Using Screen As New TmtProvidersForm(SeededSession())
            Screen.Show()
            ' The search also waits for the state combo's data source, because SelectedValue is
            ' set on it further down.
            WaitFor(Function() Screen.BtnSearch.Enabled AndAlso Screen.CmbState.DataSource IsNot Nothing)
            ' Uids reads the grid again on every call and sorts the provider UIDs, so each search
            ' is compared regardless of row order.
            Dim Uids = Function() GridRows(Screen.CCLDatagridControl1).Select(Function(r) CStr(r("PRV_UID"))).OrderBy(Function(s) s).ToArray()
            Screen.BtnSearch.PerformClick()
            ' With no filter, all three of the owner's providers appear.
            Assert.Equal({"PRV001", "PRV002", "PRV003"}, Uids())
            Screen.TxtName.Text = "Iberia"
            Screen.BtnSearch.PerformClick()
            Assert.Equal({"PRV002"}, Uids())
            Screen.TxtName.Text = ""
            Screen.TxtContact.Text = "Jorge"
            Screen.BtnSearch.PerformClick()
            Assert.Equal({"PRV003"}, Uids())
            Screen.TxtContact.Text = ""
            ' State A combined with the UID prefix PRV00 keeps PRV001 and PRV002; PRV003 matches
            ' the prefix, so it is dropped by the state filter.
            Screen.CmbState.SelectedValue = "A"
            Screen.TxtUid.Text = "PRV00"
            Screen.BtnSearch.PerformClick()
            Assert.Equal({"PRV001", "PRV002"}, Uids())
        End Using
    End Sub

End Class
