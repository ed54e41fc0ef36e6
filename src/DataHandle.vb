''' <summary>
''' Builds a DataTable of label rows from the checked rows of LabelGenerator's grid, binds it to the
''' shared rptDoc report and shows it in PrintForm. Blank rows are added first to push the first
''' label to a chosen position. Each checked grid row is then repeated by its count in column 1. The
''' Type2 family fills only the six custom columns, while others fill valBarcode, valItem, valMrp,
''' valUnits and valCmp plus two custom fields that can carry a running serial. When LicCheck is
''' False, DEMO placeholders replace real values.
''' </summary>
Module DataHandle

    Public Sub CrystalReportData()

        Dim StrItemDesc As String = "" 'Decides only item name to be printed
        Dim StrCmpName As String = ""
        Dim iSNo As Integer = 0 'decide serial no of labels
        Dim rptcrystal As New DataTable 'passing DT to CR file
        Dim CustomFiled1 As String
        Dim CustomFiled2 As String
        With rptcrystal 'Naming Fields in CR
            .Columns.Add("valBarcode")
            .Columns.Add("valItem")
            .Columns.Add("valMrp")
            .Columns.Add("valUnits")
            .Columns.Add("valCmp")
            .Columns.Add("Custom1")
            .Columns.Add("Custom2")
            .Columns.Add("Custom3")
            .Columns.Add("Custom4")
            .Columns.Add("Custom5")
            .Columns.Add("Custom6")
        End With

        ' Blank padding of (NumericUpDown4 value - 1) times NumericUpDown3's Maximum rows; for
        ' example, value 3 with Maximum 24 adds 48 empty rows, and value 1 adds none.
        For iSr = 1 To ((LabelGenerator.NumericUpDown4.Value - 1) * LabelGenerator.NumericUpDown3.Maximum)
            rptcrystal.Rows.Add("", "", "", "", "", "", "", "", "", "", "")
        Next

        ' Then NumericUpDown3 value - 1 more blanks, so value 1 adds none and value 5 adds four.
        For k = 1 To LabelGenerator.NumericUpDown3.Value - 1
            rptcrystal.Rows.Add("", "", "", "", "", "", "", "", "", "", "")
        Next


        If LabelFamily = "Type2" Then
            Dim Custom1, Custom2, Custom3, Custom4, Custom5, Custom6 As String
            For Each dr As DataGridViewRow In LabelGenerator.DataGridView1.Rows 'Datagridview to DataTable
                ' Column 0 is a checkbox, and unchecked rows produce no labels.
                If dr.Cells(0).Value = False Then
                    Continue For
                End If
                If dr.Cells(1).Value Is DBNull.Value Then Continue For
                If dr.Cells(1).Value.ToString = " " Then Continue For

                ' Column 1 is the copy count, so a count of 3 adds three identical rows. Zero or a
                ' negative count adds none, and text that is not a number makes Convert.ToInt16
                ' throw.
                For i = 1 To Convert.ToInt16(dr.Cells(1).Value) 'creats n no of labels

                    ' DBNull cells become empty strings so the row values are never DBNull.
                    Custom1 = IIf(dr.Cells(8).Value Is DBNull.Value, "", (dr.Cells(8).Value))
                    Custom2 = IIf(dr.Cells(9).Value Is DBNull.Value, "", (dr.Cells(9).Value))
                    Custom3 = IIf(dr.Cells(10).Value Is DBNull.Value, "", dr.Cells(10).Value)
                    Custom4 = IIf(dr.Cells(11).Value Is DBNull.Value, "", dr.Cells(11).Value)
                    Custom5 = IIf(dr.Cells(12).Value Is DBNull.Value, "", dr.Cells(12).Value)
                    Custom6 = IIf(dr.Cells(13).Value Is DBNull.Value, "", dr.Cells(13).Value)


                    If LicCheck = False Then
                        ' Only the six custom columns get placeholders here. The five main columns
                        ' stay blank in both branches.
                        rptcrystal.Rows.Add("", "", "", "", "", "DEMO1", "DEMO2", "DEMO3", "DEMO4", "DEMO5", "DEMO6")
                    ElseIf LicCheck = True Then
                        rptcrystal.Rows.Add("", "", "", "", "", Custom1, Custom2, Custom3, Custom4, Custom5, Custom6)
                    End If
                Next
            Next

            'Main CR work begins here

            rptDoc.SetDataSource(rptcrystal)
            ' Unlike the other family, no "Mr" parameter is set before showing.
            PrintForm.CrystalReportViewer1.ReportSource = rptDoc
            PrintForm.Show()
            'End of Type2 piece

        Else 'Works when Type1 label is designed
            For Each Row As DataGridViewRow In LabelGenerator.DataGridView1.Rows 'Datagridview to DataTable
                If Row.Cells(0).Value = False Then
                    Continue For
                End If
                If Row.Cells(1).Value Is DBNull.Value Then Continue For
                If Row.Cells(2).Value Is DBNull.Value Then Continue For
                If Row.Cells(1).Value.ToString = " " Then Continue For

                For i = 1 To Convert.ToInt16(Row.Cells(1).Value) 'creats n no of labels

                    ' itemdesc picks column 7 instead of column 3 as the item text.
                    If itemdesc = True Then
                        StrItemDesc = IIf(Row.Cells(7).Value Is DBNull.Value, "", (Row.Cells(7).Value))
                    Else
                        StrItemDesc = IIf(Row.Cells(3).Value Is DBNull.Value, "", (Row.Cells(3).Value))
                    End If

                    ' cmpname is a three-state string. Any other value keeps StrCmpName from the
                    ' previous label, which starts as "".
                    If cmpname = "False" Then
                        StrCmpName = IIf(Row.Cells(6).Value Is DBNull.Value, "", (Row.Cells(6).Value))
                    ElseIf cmpname = "True" Then
                        StrCmpName = TallyCmpName
                    ElseIf cmpname = "Off" Then
                        StrCmpName = ""
                    End If

                    CustomFiled1 = IIf(Row.Cells(8).Value Is DBNull.Value, "", (Row.Cells(8).Value))
                    CustomFiled2 = IIf(Row.Cells(9).Value Is DBNull.Value, "", (Row.Cells(9).Value))

                    ' "$$Serial" becomes a 1-based number counted only over labels, not padding,
                    ' so the first label gets 1 and the fifth gets 5.
                    If CustomFiled1 = "$$Serial" Then CustomFiled1 = iSNo + 1
                    If CustomFiled2 = "$$Serial" Then CustomFiled2 = iSNo + 1

                    If LicCheck = False Then
                        rptcrystal.Rows.Add("1234567890", StrItemDesc & " - DEMO", "999.99", Row.Cells(5).Value, StrCmpName & " - DEMO", CustomFiled1, CustomFiled2, "", "", "", "")
                    ElseIf LicCheck = True Then
                        rptcrystal.Rows.Add(Row.Cells(2).Value, StrItemDesc, Row.Cells(4).Value, Row.Cells(5).Value, StrCmpName, CustomFiled1, CustomFiled2, "", "", "", "")
                    End If
                    ' Incremented for every label in both license branches, keeping serials
                    ' consecutive.
                    iSNo = iSNo + 1
                Next
            Next

            'Main CR work begins here
            rptDoc.SetDataSource(rptcrystal)
            ' Passes MrpTitle to the report's "Mr" parameter.
            rptDoc.SetParameterValue("Mr", MrpTitle)
            PrintForm.CrystalReportViewer1.ReportSource = rptDoc
            PrintForm.Show()
            'End of Type1 piece

        End If

    End Sub

End Module
