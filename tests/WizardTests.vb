Imports System.IO

''' <summary>
''' The import wizard's step 3: the rows written for a new process id become orders and lines, and a bad
''' row is counted and logged.
''' </summary>
Public Class WizardTests

    ''' <summary>
    ''' The rows are written under a fresh process id, the wizard is run, and then both its counters
    ''' and the saved rows are checked.
    ''' </summary>
    <Fact>
    Public Sub Step3ImportsTheRowsOfTheProcessAndLogsTheBadOne()
        ' The id comes from a database sequence, so each run gets its own file name, process id
        ' and order number.
        Dim Uid = New ServiceInbound().TobInterfaceOutboundOrdersGetSecuence().ToString()
        ' All three rows carry this order number, so they form one order with up to three lines.
        Dim Order = "IMP-" & Uid
        ' Where and how InterfaceInboundOrdersSPForm2 writes the rows of a sheet.
        Directory.CreateDirectory(Path.Combine(Directory.GetCurrentDirectory(), "Temp"))
        ' The fields are separated by semicolons. The first NOTE is quoted and holds a semicolon,
        ' doubled quotes and a line feed, so the reader has to handle quoting. The third row's SKU
        ' NO-SUCH is the row meant to fail.
        File.WriteAllText(Path.Combine(Directory.GetCurrentDirectory(), "Temp", "inboundorders_" & Uid & ".csv"),
            "IBL_PROCESS_ID;IBL_OWNER_ID;IBL_DEPOT_ID;IBL_LINE_IDX;N_ORDER;PROVIDER_UID;ORDER_DATE;SERVICE_DATE;INBOUNDTYPE_CODE;NOTE;SKU;QTY;UOM_CODE;VALUE;REFERENCE;OBL_CREATED_BY" & vbLf &
            Uid & ";1;1;1;" & Order & ";PRV001;2026-01-10;;COM;""Frágil; """"arriba""""" & vbLf & "2 cajas"";A-100;12;UN;;;admin;" & vbLf &
            Uid & ";1;1;2;" & Order & ";PRV001;2026-01-10;;COM;;A-200;3;CJ;;;admin;" & vbLf &
            Uid & ";1;1;3;" & Order & ";PRV001;2026-01-10;;COM;;NO-SUCH;1;UN;;;admin;" & vbLf)
        Using Wizard As New InterfaceInboundOrdersSPMDI(ScreenTestKit.SeededSession())
            Wizard.Uid = Uid
            ' The selected-count label shows this value.
            Wizard.CountRegister = "3"
            Wizard.RunImport()
            ' Three rows were selected and three processed: two succeeded and one failed.
            Assert.Equal({"3", "3", "2", "1"}, {Wizard.LblSelectedValue.Text, Wizard.LblProcessedValue.Text, Wizard.LblRightValue.Text, Wizard.LblWrongValue.Text})
            ' Single requires exactly one error entry ("E"), so both a missing error and extra
            ' errors fail the test.
            Dim Bad = CType(Wizard.DgvLog.DataSource, List(Of VMT_LOADER_LOG_VO1)).Single(Function(l) l.LDL_LOG_TYPE = "E")
            ' The logged index is the row's IBL_LINE_IDX, 3.
            Assert.Equal(3L, Bad.LDL_LINE_IDX)
            Assert.Contains("NO-SUCH", Bad.LDL_MESSAGE)
        End Using
        Using Context As New ContextInbound
            Dim Imported = Context.TIB_INBOUND_ORDERS.Single(Function(o) o.IBO_ORDER = Order)
            ' The stored note is unquoted, with quotes undoubled and the line feed kept.
            Assert.Equal("Frágil; ""arriba""" & vbLf & "2 cajas", Imported.IBO_NOTE)
            ' Only two lines exist, for A-100 (12) and A-200 (3). The failed row added none.
            Assert.Equal({12D, 3D}, Context.TIB_INBOUND_ORDERLINES.Where(Function(l) l.IOL_INORDER_ID = Imported.IBO_ID).OrderBy(Function(l) l.IOL_ITEM_ID).Select(Function(l) l.IOL_QTY).ToArray())
        End Using
    End Sub

End Class
