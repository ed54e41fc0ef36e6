''' <summary>
''' Runs the licence check window shown before label generation. Depending on the shared DataSource
''' setting, it either probes Tally through an ODBC DSN built from portno or computes a product code
''' for Excel mode. It then records the outcome in the shared LicCheck flag, writes a text report
''' and advances a progress bar. Load and Retry both clear the display and rerun LoadRichTextBox,
''' which picks the matching check. Proceed opens LabelGenerator, and closing the form by any route
''' re-enables and shows Main through FormClosing.
''' </summary>
Public Class Validation
    Dim TallyCn As New ADODB.Connection

    Private Sub Validation_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, including those started by Proceed and TryExcel, so Main is
        ' re-enabled and shown each time.
        Main.Enabled = True
        Main.Show()
    End Sub

    Private Sub Validation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnProceed.Enabled = False
        btnTryExcel.Visible = False
        RichTextBox1.Text = ""
        LoadRichTextBox()
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = 100
    End Sub

    Private Sub LoadRichTextBox()
        btnProceed.Text = "Proceed"
        ' Any other DataSource value runs no check, leaving Proceed disabled and the text box
        ' empty.
        If DataSource = "Tally" Then
            btnTallyLic.Visible = False
            ' Proceed spans the full 361 width while btnTallyLic is hidden and shrinks to 252
            ' while it is shown.
            btnProceed.Size = New System.Drawing.Size(361, 49)
            RichtextboxTally()
        ElseIf DataSource = "Excel" Then
            btnTallyLic.Visible = True
            btnProceed.Size = New System.Drawing.Size(252, 49)
            RichtextboxExcel()
        End If
    End Sub

    Private Sub btnRetry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRetry.Click
        btnProceed.Enabled = False
        btnTryExcel.Visible = False
        RichTextBox1.Text = ""
        LoadRichTextBox()
    End Sub

    Function RichtextboxExcel()
        Dim RTB1 As String = ""
        Dim System_HDNo As String
        Dim Prod_Code As String
        Dim Lic As Boolean = False

        System_HDNo = GetHDNo()
        ' The product code is the drive number doubled minus 23042010. For example, 12345678 gives
        ' 24691356 - 23042010 = 1649346. GetHDNo must return digits, or Convert throws, and
        ' nothing in this method catches it.
        Prod_Code = Convert.ToString((Convert.ToInt64(System_HDNo) * 2) - 23042010)
        btnProceed.Enabled = False
        ProgressBar1.Value = 0
        RTB1 = vbCrLf & "  " & "Database Mode : " & "EXCEL" & vbCrLf

        RTB1 = RTB1 & "  " & "Product Code : " & Prod_Code & vbCrLf & vbCrLf

        ' Dir returns an empty string when sys.lic is absent from the startup folder. Lic is
        ' therefore True only when that file exists, and its contents are not read here.
        Lic = IIf(Dir(Application.StartupPath & "\sys.lic", FileAttribute.Normal) = "", False, True)

        If Lic = False Then
            RTB1 = RTB1 & "  " & "Barcoder Not Licenced" & vbCrLf
            RTB1 = RTB1 & "  " & "Click Proceed to Use Software in Demo Mode." & vbCrLf
            LicCheck = False
            ProgressBar1.Value = ProgressBar1.Value + 75
            btnProceed.Text = "Proceed in Demo"

        ElseIf Lic = True Then
            ' The same formula is recomputed as a Double, and its text form is what checklic
            ' validates.
            Dim SerNo As Double = Convert.ToDouble(System_HDNo)
            SerNo = SerNo * 2 - 23042010
            Dim Sno As String = Convert.ToString(SerNo)
            LicCheck = checklic(Sno)
            SerNo = Convert.ToDouble(Sno)

            If LicCheck = True Then
                RTB1 = RTB1 & "  " & "Barcoder Licence Validated" & vbCrLf
                RTB1 = RTB1 & "  " & "Click Proceed to Continue." & vbCrLf
                ' A validated licence fills the bar to 100, while both demo outcomes stop at 75.
                ProgressBar1.Value = ProgressBar1.Value + 100
                btnProceed.Size = New System.Drawing.Size(361, 49)
                btnTallyLic.Visible = False
            Else
                RTB1 = RTB1 & "  " & "Barcoder Not Licenced" & vbCrLf
                RTB1 = RTB1 & "  " & "Click Proceed to Use Software in Demo Mode." & vbCrLf
                LicCheck = False
                ProgressBar1.Value = ProgressBar1.Value + 75
                btnProceed.Text = "Proceed in Demo"
            End If
        End If
        btnProceed.Enabled = True
        RichTextBox1.Text = RTB1
        Return 0
    End Function

    Function RichtextboxTally()
        Dim RTB1 As String = ""
        Dim SerialNo As String = ""
        Dim Crt1 As String = "No"
        Dim Crt2 As String = "No"
        btnProceed.Enabled = False
        ProgressBar1.Value = 0

        Try
            ' Opening the DSN TallyODBC_ plus portno only tests whether Tally is reachable, so the
            ' connection is closed at once. Each of the four steps that pass adds 25 to the bar.
            TallyCn.Open("TallyODBC_" & portno)
            RTB1 = " Tally Running" & vbCrLf
            TallyCn.Close()
            Crt1 = "Yes"
            ProgressBar1.Value = ProgressBar1.Value + 25
        Catch ex As Exception
            RTB1 = "  Tally Not Running" & vbCrLf
            RTB1 = RTB1 & "  " & "(ODBC/PortNo " & portno & "error)" & vbCrLf & vbCrLf
            RTB1 = RTB1 & "  " & "Operation Aborted" & vbCrLf
            RTB1 = RTB1 & "  " & "Connect Tally & Retry.." & vbCrLf
            Crt1 = "No"
            ' On failure Proceed stays disabled from the reset above, and btnTryExcel is offered
            ' instead.
            btnTryExcel.Visible = True
            btnTryExcel.Size = New System.Drawing.Size(361, 49)
        End Try

        If Crt1 = "Yes" Then
            Try
                TallyCmpName = GetValFromTally("Select @@CmpMailName From Company")
                SerialNo = GetValFromTally("Select $$SerialNumber From Company")
                ProgressBar1.Value = ProgressBar1.Value + 25
                ' A serial of 0 is replaced by the text Educational Version, which is then what
                ' checklic receives.
                If SerialNo = 0 Then SerialNo = "Educational Version"
                RTB1 = RTB1 & "  Licence: " & SerialNo & vbCrLf
                RTB1 = RTB1 & "  Company Selected: " & TallyCmpName & vbCrLf
                Crt2 = "Yes"
                ProgressBar1.Value = ProgressBar1.Value + 25
            Catch ex As Exception
                ' An exception from either query lands here and leaves Crt2 at No. The licence
                ' check is then skipped and Proceed stays disabled.
                RTB1 = RTB1 & "Company Not Open" & vbCrLf & vbCrLf
                RTB1 = RTB1 & "Operation Aborted" & vbCrLf
                RTB1 = RTB1 & "Open Company & Retry.."
                Crt2 = "No"
            End Try
        End If

        If Crt2 = "Yes" Then
            LicCheck = checklic(SerialNo)
            If LicCheck = True Then
                RTB1 = RTB1 & vbCrLf & "  Barcoder Licence Validated" & vbCrLf
                RTB1 = RTB1 & "  Click Proceed To Continue.." & vbCrLf
                ProgressBar1.Value = ProgressBar1.Value + 25
            ElseIf LicCheck = False Then
                RTB1 = RTB1 & vbCrLf & "  Barcoder Not Licenced" & vbCrLf
                RTB1 = RTB1 & "  Click Proceed to Use Software in Demo Mode." & vbCrLf
                ' Unlicensed Tally mode still enables Proceed, but the bar stops at 75.
                btnProceed.Text = "Proceed in Demo"
            End If
            btnProceed.Enabled = True
        End If

        RichTextBox1.Text = RTB1
        Return 0
    End Function

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnProceed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProceed.Click
        LabelGenerator.Show()
        ' Close fires FormClosing, which shows Main. Main.Hide must therefore come after it to
        ' keep Main hidden behind LabelGenerator.
        Me.Close()
        Main.Hide()
    End Sub

    Private Sub btnTallyLic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTallyLic.Click
        Dim RTB1 As String = ""
        ProgressBar1.Value = 0
        ' Reads the serial of the currently open Tally company even in Excel mode, so a licensed
        ' Tally install can license this run.
        RTB1 = vbCrLf & "  " & "Database Mode : " & "EXCEL" & vbCrLf & vbCrLf
        Try
            TallyCmpName = GetValFromTally("Select @@CmpMailName From Company")
            Dim SerialNo As String = GetValFromTally("Select $$SerialNumber From Company")
            LicCheck = checklic(SerialNo)

            If LicCheck = True Then
                RTB1 = RTB1 & "  " & "Barcoder Using Tally Licence" & vbCrLf
                RTB1 = RTB1 & "  " & "Click Proceed to Continue." & vbCrLf
                ProgressBar1.Value = ProgressBar1.Value + 100
                ' On success it proceeds at once by calling the Proceed handler, which opens
                ' LabelGenerator and closes this form.
                btnProceed_Click(sender, New System.EventArgs())
            Else
                RTB1 = RTB1 & "  " & "Tally Barcoder Licence Not found." & vbCrLf
                RTB1 = RTB1 & "  " & "Click Proceed to Use Software in Demo Mode." & vbCrLf
                LicCheck = False
                ProgressBar1.Value = ProgressBar1.Value + 75
                btnProceed.Text = "Proceed in Demo"
            End If
            RichTextBox1.Text = RTB1

        Catch ex As Exception
            ' Any exception, including Tally not running, is reported as a closed company. If the
            ' exception comes before checklic returns, LicCheck keeps its earlier value.
            MsgBox("Tally company should be open", MsgBoxStyle.Information, "Licence Missing")
            ProgressBar1.Value = ProgressBar1.Value + 75
        End Try
    End Sub

    Private Sub btnTryExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTryExcel.Click
        ' Closing first re-shows Main through FormClosing, and the Config window then opens on its
        ' second tab, index 1.
        Me.Close() : Config.Show() : Config.TabControl1.SelectedTab = (Config.TabControl1.TabPages.Item(1))
    End Sub

End Class
