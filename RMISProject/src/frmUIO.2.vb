' Fills a tabbed form with parameter values, unit labels and on/off captions that frmusBSAPMain
' has already collected. It also marks the form as the active child in the main window's title
' while the form is open. On load, lookup tables are built and bound to the combo boxes first.
' Then loadIO and loadBoolean copy frmusBSAPMain's arrays and write each element into the control
' whose name ends in that element's index. The helpers rethrow their errors, so a failure stops
' the rest of the load and is logged once by the load handler.
Imports CommonLib
Imports CommonControls

Partial Public Class frmUIO
    Inherits System.Windows.Forms.Form

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Undoes what the load handler set: it removes the node suffix from the main title and clears
    ''' the shared ischild flag.
    ''' </summary>
    Private Sub frmUIO_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RMISProject.RMISMain.Text = "Remote Management Information System "
        ischild = False

    End Sub

    Private Sub frmUIO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' The main window title gains the selected node's text, and ischild records that this
            ' form is open; FormClosing reverses both.
            RMISProject.RMISMain.Text = "Remote Management Information System " + Node.Text
            ischild = True
            TabControlEX1.SelectTab(0)

            MakeDt()
            MakeDt2()
            MakeDt4()
            fillcombo(C2, dtDpSpTemp, "desc", "number")
            ' MakeDt replaces dtDpSpTemp with a new table on every call. Each combo therefore gets
            ' its own instance. Combos bound to one shared table on the same form would share a
            ' CurrencyManager, so changing one combo's selection would move the others.
            MakeDt()
            fillcombo(C8, dtDpSpTemp, "desc", "number")
            MakeDt()
            fillcombo(C14, dtDpSpTemp, "desc", "number")
            MakeDtHV()
            fillcombo(C23, dtHV, "desc", "number")
            ' C4 takes the dt4 built by the MakeDt4 call near the top; every later dt4 combo gets
            ' a freshly built table for the same reason as above.
            fillcombo(C4, dt4, "desc", "number")
            MakeDt4()
            fillcombo(C5, dt4, "desc", "number")
            MakeDt4()
            fillcombo(C6, dt4, "desc", "number")
            MakeDt4()
            fillcombo(C10, dt4, "desc", "number")
            MakeDt4()
            fillcombo(C11, dt4, "desc", "number")
            MakeDt4()
            fillcombo(C12, dt4, "desc", "number")
            MakeDt4()
            fillcombo(C16, dt4, "desc", "number")
            MakeDt4()
            fillcombo(C17, dt4, "desc", "number")

            MakeDt4()
            fillcombo(C18, dt4, "desc", "number")
            MakeDt4()
            fillcombo(C25, dt4, "desc", "number")
            MakeDt4()
            fillcombo(C21, dt2, "desc", "number")
            set_right()
            ' UnitDs must be loaded before loadIO, which filters its first table to name the
            ' energy units.
            UnitDs = DAL.MakeSelectQuery(RMISConstant.Constants.TBLBSAPUNITS, "", "")
            ' Must run after the combos are bound, because loadIO selects combo entries by value,
            ' and an unbound combo has nothing to match.
            loadIO()
            loadBoolean()
            Timer1.Interval = wait_time

        Catch ex As Exception
            ' Errors are logged rather than rethrown, so the form still opens, possibly only
            ' partly filled.
            SystemErrorLog(ex, Me.Name, "frmUIO_Load", Now())

        End Try
    End Sub

    ''' <summary>
    ''' Builds four rows numbered 0 to 3. The number column is the ValueMember, so a parameter value
    ''' of 2 selects "BSAP". Columns added without a type default to String.
    ''' </summary>
    Private Sub MakeDt()
        Try
            dtDpSpTemp = New DataTable
            dtDpSpTemp.Columns.Add("number")
            dtDpSpTemp.Columns.Add("desc")
            Dim dr As DataRow = dtDpSpTemp.NewRow()
            dr(0) = 0
            dr(1) = "Analog Input"
            dtDpSpTemp.Rows.Add(dr)
            dr = dtDpSpTemp.NewRow()
            dr(0) = 1
            dr(1) = "Wet End"
            dtDpSpTemp.Rows.Add(dr)
            dr = dtDpSpTemp.NewRow()
            dr(0) = 2
            dr(1) = "BSAP"
            dtDpSpTemp.Rows.Add(dr)
            dr = dtDpSpTemp.NewRow()
            dr(0) = 3
            dr(1) = "Modbus"
            dtDpSpTemp.Rows.Add(dr)
        Catch ex As Exception
            Throw

        End Try
    End Sub

    ''' <summary>
    ''' The DataSource is cleared first so that changing DisplayMember and ValueMember does not
    ''' rebind against the old source. Assigning the source last applies both members in one
    ''' binding. If item1 is left empty, no ValueMember is set.
    ''' </summary>
    Private Sub fillcombo(ByVal cmb As ComboBox, ByVal dt As DataTable, ByVal item As String, Optional ByVal item1 As String = "")
        Try
            cmb.DataSource = Nothing
            cmb.DisplayMember = item
            cmb.ValueMember = item1
            cmb.DataSource = dt
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub loadIO()
        Try

            para_val = frmusBSAPMain.para_val
            msd_val = frmusBSAPMain.msd_val
            unit_str = frmusBSAPMain.unit_str

            Dim ctl1 As Control
            For Each ctl1 In TabPage1.Controls
                If TypeOf ctl1 Is Textbox Or TypeOf ctl1 Is ComboBox Then
                    ' The index is the control name after its first character, e.g. "T15" gives 15
                    ' and "C8" gives 8. A name whose remainder is not numeric throws, which aborts
                    ' the whole load.
                    Dim index As Integer = Mid(ctl1.Name, 2)
                    If TypeOf ctl1 Is Textbox Then
                        ctl1.Text = para_val(index)
                    End If
                    If TypeOf ctl1 Is ComboBox Then
                        Dim cmb As ComboBox = ctl1
                        ' Selects the row whose "number" value equals the stored parameter; if no
                        ' row matches, the selection is not moved to a valid entry.
                        cmb.SelectedValue = para_val(index)
                    End If
                End If
            Next ctl1

            For Each ctl1 In TabPage2.Controls
                If TypeOf ctl1 Is Textbox Or TypeOf ctl1 Is ComboBox Then
                    Dim index As Integer = Mid(ctl1.Name, 2)
                    If TypeOf ctl1 Is Textbox Then
                        ctl1.Text = para_val(index)
                    End If
                    If TypeOf ctl1 Is ComboBox Then
                        Dim cmb As ComboBox = ctl1
                        cmb.SelectedValue = para_val(index)
                    End If
                End If
            Next ctl1

            For Each ctl1 In TabPage3.Controls
                If TypeOf ctl1 Is Textbox Or TypeOf ctl1 Is ComboBox Then
                    Dim index As Integer = Mid(ctl1.Name, 2)
                    If TypeOf ctl1 Is Textbox Then
                        ctl1.Text = para_val(index)
                    End If
                    If TypeOf ctl1 Is ComboBox Then
                        Dim cmb As ComboBox = ctl1
                        cmb.SelectedValue = para_val(index)
                    End If
                End If
            Next ctl1

            For Each ctl1 In TabPage4.Controls
                If TypeOf ctl1 Is Textbox Or TypeOf ctl1 Is ComboBox Then
                    Dim index As Integer = Mid(ctl1.Name, 2)
                    If TypeOf ctl1 Is Textbox Then
                        ctl1.Text = para_val(index)
                    End If
                    If TypeOf ctl1 Is ComboBox Then
                        Dim cmb As ComboBox = ctl1
                        cmb.SelectedValue = para_val(index)
                    End If
                End If
            Next ctl1

            For Each ctl1 In TabPage6.Controls
                If TypeOf ctl1 Is Textbox Or TypeOf ctl1 Is ComboBox Then
                    Dim index As Integer = Mid(ctl1.Name, 2)
                    If TypeOf ctl1 Is Textbox Then
                        ctl1.Text = para_val(index)
                    End If
                    If TypeOf ctl1 Is ComboBox Then
                        Dim cmb As ComboBox = ctl1
                        cmb.SelectedValue = para_val(index)
                    End If
                End If
            Next ctl1

            ' Only labels with names of up to three characters are treated as unit labels, e.g.
            ' "L7" shows unit_str(7). Longer label names, such as captions, are left untouched.
            For Each ctl1 In TabPage1.Controls

                If TypeOf ctl1 Is Label Then
                    If Len(ctl1.Name) <= 3 Then
                        Dim index As Integer = Mid(ctl1.Name, 2)
                        ctl1.Text = unit_str(index)
                    End If
                End If
            Next ctl1
            For Each ctl1 In TabPage2.Controls
                If TypeOf ctl1 Is Label Then
                    If Len(ctl1.Name) <= 3 Then
                        Dim index As Integer = Mid(ctl1.Name, 2)
                        ctl1.Text = unit_str(index)
                    End If
                End If

            Next ctl1

            For Each ctl1 In TabPage3.Controls
                If TypeOf ctl1 Is Label Then
                    If Len(ctl1.Name) <= 3 Then
                        Dim index As Integer = Mid(ctl1.Name, 2)
                        ctl1.Text = unit_str(index)
                    End If
                End If
            Next ctl1

            For Each ctl1 In TabPage4.Controls
                If TypeOf ctl1 Is Label Then
                    If Len(ctl1.Name) <= 3 Then
                        Dim index As Integer = Mid(ctl1.Name, 2)
                        ctl1.Text = unit_str(index)
                    End If
                End If

            Next ctl1

            For Each ctl1 In TabPage6.Controls
                If TypeOf ctl1 Is Label Then
                    ' Unlike the other tabs, TabPage6 requires exactly three characters, so a
                    ' two-character label like "L5" there keeps its design-time text.
                    If Len(ctl1.Name) = 3 Then
                        Dim index As Integer = Mid(ctl1.Name, 2)
                        ctl1.Text = unit_str(index)

                    End If
                End If

            Next ctl1

            ' These assignments run after the label loops and overwrite the units just written, so
            ' l1 shows the same unit as L3. Moving them above the loops would lose that.
            l1.Text = L3.Text
            L7.Text = L9.Text
            l13.Text = L15.Text
            L20.Text = l19.Text
            ' Builds the filter by concatenation, e.g. para_val(28) = "4" gives "Abbrev = 'Energy'
            ' and srno=4". If no row matches, l28 keeps the text set by the loops above.
            Dim dr As DataRow() = UnitDs.Tables(0).Select("Abbrev = 'Energy' and srno=" & CInt(para_val(28)) & "")
            If dr.Length > 0 Then
                l28.Text = dr(0)("Name")
            End If
            Dim dr1 As DataRow() = UnitDs.Tables(0).Select("Abbrev = 'Energy' and srno=" & CInt(para_val(29)) & "")
            If dr1.Length > 0 Then
                L29.Text = dr1(0)("Name")
            End If
            ' l31 shows the raw parameter value rather than a unit string.
            l31.Text = para_val(31)
        Catch ex As Exception
            Throw
        End Try


    End Sub

    Private Sub loadBoolean()
        Try

            ' Copies the boolean-state arrays and their captions from frmusBSAPMain before any
            ' button is labelled.
            para_val_55 = frmusBSAPMain.para_val_55
            msd_val_55 = frmusBSAPMain.msd_val_55
            unit_str_55 = frmusBSAPMain.unit_str_55
            bool_val = frmusBSAPMain.bool_val
            logicalon = frmusBSAPMain.logicalOn
            logicaloff = frmusBSAPMain.logicalOff

            For Each ctl As Control In GroupBox1.Controls
                If TypeOf ctl Is Button Then
                    Dim index As Integer = Mid(ctl.Name, 2)
                    ' Only a value of exactly 1 shows the on caption; 0 or any other value shows
                    ' the off caption. Trim removes padding stored around the captions.
                    If bool_val(index) = 1 Then
                        ctl.Text = Trim(logicalon(index))
                    Else
                        ctl.Text = Trim(logicaloff(index))
                    End If

                End If
            Next

            For Each ctl As Control In GroupBox2.Controls
                If TypeOf ctl Is Button Then
                    Dim index As Integer = Mid(ctl.Name, 2)
                    If bool_val(index) = 1 Then
                        ctl.Text = Trim(logicalon(index))
                    Else
                        ctl.Text = Trim(logicaloff(index))
                    End If

                End If
            Next

            For Each ctl As Control In GroupBox3.Controls
                If TypeOf ctl Is Button Then
                    Dim index As Integer = Mid(ctl.Name, 2)
                    If bool_val(index) = 1 Then
                        ctl.Text = Trim(logicalon(index))
                    Else
                        ctl.Text = Trim(logicaloff(index))
                    End If

                End If
            Next

            For Each ctl As Control In GroupBox4.Controls
                If TypeOf ctl Is Button Then
                    Dim index As Integer = Mid(ctl.Name, 2)
                    If bool_val(index) = 1 Then
                        ctl.Text = Trim(logicalon(index))
                    Else
                        ctl.Text = Trim(logicaloff(index))
                    End If

                End If
            Next

            ' G6 follows the same naming rule, so its button names must also be one character
            ' followed by the array index.
            For Each ctl As Control In G6.Controls
                If TypeOf ctl Is Button Then
                    Dim index As Integer = Mid(ctl.Name, 2)
                    If bool_val(index) = 1 Then
                        ctl.Text = Trim(logicalon(index))
                    Else
                        ctl.Text = Trim(logicaloff(index))
                    End If

                End If
            Next

        Catch ex As Exception
            ' Rethrows to frmUIO_Load, which logs the error; any buttons after the failing one
            ' keep their previous text.
            Throw
        End Try

    End Sub

End Class
