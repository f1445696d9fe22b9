Imports System.IO
Imports System.Resources

''' <summary>
''' The order-import wizard, an MDI container with three pages: 1 the workbook (xls or xlsx) and its
''' sheet; 2 InterfaceInboundOrdersSPForm2, which reads the sheet, writes its rows to the file of a new
''' process id and sets Uid and CountRegister here; 3 the import of that process and its log.
''' </summary>
Public Class InterfaceInboundOrdersSPMDI
    Private ctx As SWSecure.SecurityContext
    Private ServiceInbound As IServiceInbound = New ServiceInbound
    ''' <summary>
    ''' Which page BtnNext acts on. Case 1 validates the workbook and starts step 2, and case 2 runs
    ''' the import. ShowStep is the only place that sets it.
    ''' </summary>
    Private CurrentStep As Integer
    ''' <summary>
    ''' The step-2 child form. It is Nothing outside step 2, because ClosePage closes and clears it
    ''' on Back and before the import.
    ''' </summary>
    Private Page As InterfaceInboundOrdersSPForm2
    ''' <summary>
    ''' Uid and CountRegister are public so the step-2 page can fill them. While Uid is empty,
    ''' BtnNext will not leave step 2.
    ''' </summary>
    Public Uid As String
    Public CountRegister As String

    Public Sub New(ByRef _ctx As SWSecure.SecurityContext)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ctx = _ctx
        SetResources()
        ' The wizard opens on the workbook page with Back disabled.
        ShowStep(1)
    End Sub

    Private Sub SetResources()
        Using rs As New ResXResourceSet(My.Resources.langFile)
            Text = rs.GetString("TobInboundOrdersInterfaceNameFrm")
            LblTitle.Text = rs.GetString("TobInboundOrdersInterfaceTitleLbl")
            LblDescription.Text = rs.GetString("TobInboundOrdersInterfaceDescriptionLbl")
            LblPathMenu.Text = rs.GetString("TobInboundOrdersInterfacePathMenuLbl")
            BtnBack.Text = rs.GetString("TobInboundOrdersInterfaceBackBtn")
            BtnNext.Text = rs.GetString("TobInboundOrdersInterfaceNextBtn")
            GrpSelectFile.Text = rs.GetString("TibInboundOrdersInterfaceGrpSelectFileLbl")
            LblInfoFiles.Text = rs.GetString("TibInboundOrdersInterfaceInfoFilesLbl")
            GrpSelectSheet.Text = rs.GetString("TibInboundOrdersInterfaceGrpSelectSheetLbl")
            GrpInfoProcess.Text = rs.GetString("TmtInterfaceInfoProcessGrp")
            LblSelected.Text = rs.GetString("TmtItemsInterface4SelectedRegisterLbl")
            LblProcessed.Text = rs.GetString("TmtItemsInterface4ProccessedRegisterLbl")
            LblRight.Text = rs.GetString("TmtItemsInterface4RightRegisterLbl")
            LblWrong.Text = rs.GetString("TmtItemsInterface4WrongRegisterLbl")
            GrpEventLog.Text = rs.GetString("TmtItemsInterface4EventLogGpb")
        End Using
    End Sub

    ''' <summary>
    ''' Step 2 has no panel of its own. With StepNumber 2 both panels are hidden and the child page
    ''' fills the container. Back is enabled from step 2 on and Next only before step 3, so the
    ''' import cannot be started twice from the result page.
    ''' </summary>
    Private Sub ShowStep(StepNumber As Integer)
        CurrentStep = StepNumber
        PnlStep1.Visible = (StepNumber = 1)
        PnlStep3.Visible = (StepNumber = 3)
        BtnBack.Enabled = (StepNumber > 1)
        BtnNext.Enabled = (StepNumber < 3)
    End Sub

    Private Function FileType() As String
        ' For example, C:\data\Orders.XLSX gives "xlsx". A path with no extension gives an empty
        ' string, which ValidateStep1 refuses as an invalid file.
        Return Path.GetExtension(TxtFile.Text.Trim()).TrimStart("."c).ToLowerInvariant()
    End Function

    ''' <summary>
    ''' Step 1 needs an existing xls or xlsx workbook and a sheet name. Returns the alert, or Nothing.
    ''' </summary>
    Friend Function ValidateStep1() As String
        ' The checks run in this order and only the first failure is reported. The not-found alert
        ' has the trimmed path appended to it.
        If TxtFile.Text.Trim() = "" Then
            Return Util.GetResxMessage("TmtInboundOrdersInterfaceBookAlertBtn")
        ElseIf Not File.Exists(TxtFile.Text.Trim()) Then
            Return Util.GetResxMessage("TmtInterfaceFileNotFoundAlert") & TxtFile.Text.Trim()
        ElseIf FileType() <> "xls" AndAlso FileType() <> "xlsx" Then
            Return Util.GetResxMessage("TmtInterfaceInvalidFileAlert")
        ElseIf TxtSheet.Text.Trim() = "" Then
            Return Util.GetResxMessage("TmtInboundOrdersInterfaceSheetAlertBtn")
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Step 2: the page reads the sheet in the background; it sets Uid and CountRegister when done.
    ''' </summary>
    Private Sub StartStep2()
        ' The page gets the lower-case file type, the absolute path and the trimmed sheet name.
        Dim parametros As New Hashtable
        parametros.Add("tipoArchivo", FileType())
        ' GetFullPath turns a relative entry into an absolute path against the current directory.
        parametros.Add("archivo", Path.GetFullPath(TxtFile.Text.Trim()))
        parametros.Add("hoja", TxtSheet.Text.Trim())
        ' These are cleared first, so a Uid left from an earlier run cannot let Next pass step 2
        ' before this run sets a new one.
        Uid = Nothing
        CountRegister = Nothing
        Page = New InterfaceInboundOrdersSPForm2(ctx, Uid, parametros)
        ' The page opens as a child window inside this MDI container.
        Page.MdiParent = Me
        ' ShowStep(2) runs before Show, so both panels are already hidden when the page appears.
        ShowStep(2)
        Page.Show()
        ' The read starts only after the page is shown. Next stays enabled meanwhile, and the
        ' empty-Uid check in case 2 is what holds the user on this step.
        Page.StartWorker1()
    End Sub

    ''' <summary>
    ''' Does nothing when no page is open, so Back from step 3 only resets the panels.
    ''' </summary>
    Private Sub ClosePage()
        If Page IsNot Nothing Then
            Page.Close()
            Page = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Step 3: runs the import of the process Uid through the service and shows its counts (the rows
    ''' read from the sheet, read by the import, inserted, and refused) and its log.
    ''' </summary>
    Friend Sub RunImport()
        Dim InsertedRows As Integer?
        Dim ReadRows As Integer?
        ' CDec turns the Uid text into a number, and text that is not numeric throws into
        ' BtnNext's Catch. Whatever the call leaves in the two counts is read below, and a Nothing
        ' count shows as 0.
        ServiceInbound.TobInterfaceExecuteImportOrders(CDec(Uid), ctx.UserName, InsertedRows, ReadRows)
        LblSelectedValue.Text = CountRegister
        LblProcessedValue.Text = ReadRows.GetValueOrDefault().ToString()
        LblRightValue.Text = InsertedRows.GetValueOrDefault().ToString()
        ' Refused rows are rows read minus rows inserted. For example, 120 read and 115 inserted
        ' show 5.
        LblWrongValue.Text = (ReadRows.GetValueOrDefault() - InsertedRows.GetValueOrDefault()).ToString()
        DgvLog.DataSource = ServiceInbound.TobInterfaceGetLogImportOrders(CDec(Uid), ctx.UserName)
    End Sub

    Private Sub ShowAlert(Alert As String)
        MessageBox.Show(Alert, Util.GetResxMessage("AppMsgBoxAlertTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
    End Sub

    Private Sub BtnNext_Click(sender As Object, e As EventArgs) Handles BtnNext.Click
        Try
            Select Case CurrentStep
                Case 1
                    Dim Alert As String = ValidateStep1()
                    If Alert IsNot Nothing Then
                        ShowAlert(Alert)
                    Else
                        StartStep2()
                    End If
                Case 2
                    ' An empty Uid means the page has not finished or gave no process, so the
                    ' import is not attempted.
                    If String.IsNullOrEmpty(Uid) Then
                        ShowAlert(Util.GetResxMessage("TmtInterfaceNotValidAlert"))
                    Else
                        ' The page closes before the import runs, so Back from step 3 always
                        ' starts over with a new read and a new process id.
                        ClosePage()
                        ShowStep(3)
                        ' The Catch also resets the cursor, since RunImport can throw before the
                        ' reset below.
                        Cursor = Cursors.WaitCursor
                        RunImport()
                        Cursor = Cursors.Default
                        ShowAlert(Util.GetResxMessage("TmtInterfaceEndProcessAlert"))
                    End If
            End Select
        Catch ex As Exception
            Cursor = Cursors.Default
            ShowAlert(Util.GetResxMessage("TmtInterfaceProcessErrorAlert") & " " & Util.GetInnerExceptionMessage(ex))
        End Try
    End Sub

    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        ' Back at any step returns to the workbook page. The next Next validates again and starts
        ' a fresh read.
        ClosePage()
        ShowStep(1)
    End Sub

    Private Sub BtnFile_Click(sender As Object, e As EventArgs) Handles BtnFile.Click
        Using Dialog As New OpenFileDialog
            ' The filter pairs the localized description with both Excel extensions, the same ones
            ' ValidateStep1 accepts.
            Dialog.Filter = Util.GetResxMessage("TibInboundOrdersInterfaceInfoFilesLbl") & "|*.xls;*.xlsx"
            If Dialog.ShowDialog(Me) = DialogResult.OK Then
                TxtFile.Text = Dialog.FileName
            End If
        End Using
    End Sub

End Class
