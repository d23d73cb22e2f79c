' Responds to a selection in the trvNode tree by loading parameter definitions for the chosen node
' and starting collection of their values, or by opening the window that serves that node.
' SelectData reads the shared Node and NodeLevel and sets AgaType from the parent node's tag. For
' data nodes it stores a definition table in ParaDt, sets refno, All_Data, all_aga and CoilLst,
' and then calls CollectData for register values or CollectCoilList for coil lists. Each *Val
' function builds its table by querying TBLAGAPARAMETER for one aga number, one SubTag and the
' current BristolType. Most of these functions read AgaType, so within SelectData it is assigned
' before ParaDt is filled.
Imports CommonControls
Imports System.Windows.Forms
Imports System.Data
Imports System.Management
Imports RMIS.clsGeneral
Imports System.Math
Imports RMISProject.common
Imports RMISProject.BSAPCommon
Imports RMISProject.BSAPModule
Imports RMIS.clsMangeAlarm
Partial Public Class frmBSAPMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dispatches on Node.Tag text for the selected tree node and runs at most one branch per call.
    ''' Data branches set shared state in a fixed order: ParaDt first, then refno and the flags,
    ''' then the collect calls. Window branches only create and show a form. Node, NodeLevel,
    ''' connected and tag_no must already be set by the tree handling, and Node.Tag must not be
    ''' Nothing, because its ToString is called in every comparison.
    ''' </summary>
    Public Sub SelectData()
        Dim allData As New ArrayList

        Try
            ' When not connected nothing is requested, but the Finally block still runs, so the
            ' progress bar is filled, the wait panel is hidden and the tree is re-enabled.
            If connected Then

                ' Only third-level nodes, and fourth-level SpecialList children, are handled. A
                ' third-level node's parent tag becomes AgaType, and the *Val functions later
                ' convert it with CInt, so that tag must be numeric text. ConstantVal and CurveVal
                ' are the exceptions because they use fixed aga numbers.
                If NodeLevel = 3 Then
                    If NodeLevel = 3 Then
                        AgaType = Node.Parent.Tag.ToString()
                    End If
                    If NodeLevel = 0 Then
                        AgaType = Node.Tag.ToString()
                    End If
                    ' The tree is locked and the wait panel is shown before the blocking collect
                    ' calls, so the user cannot change Node while the shared flags are in use.
                    ' DoEvents lets the panel paint first.
                    pWait.Visible = True
                    trvNode.Enabled = False
                    Application.DoEvents()
                    ' The bar is reset and then advanced by 5. For example, with Maximum 100 it
                    ' shows 5 while requests run, and Finally later sets it to 100.
                    Prg1.Value = 0
                    If Prg1.Value + 5 >= Prg1.Maximum Then Prg1.Value = 0
                    Prg1.Value = Prg1.Value + 5
                    Application.DoEvents()
                    ' all_aga starts each selection as False. Every data branch sets it to True
                    ' just before its last collect call, and the branches that make two or more
                    ' calls keep it False for the earlier ones.
                    all_aga = False

                    ' The AGA branch reads register data for tag_no, 22 and 7 under refno 1. It
                    ' then reads the coil lists for the same three numbers under refno 2, and
                    ' all_aga is raised only before the final coil request.
                    If Node.Tag.ToString = "AGA" Then
                        ParaDt = MeterVal()
                        refno = 1
                        CollectData(refno, tag_no)
                        CollectData(refno, 22) '22 is for ISOVal
                        CollectData(refno, 7) 'AGASetup
                        ' CoilLst is cleared here, so the coil-list requests below run on every
                        ' AGA selection.
                        CoilLst = False

                        If Not CoilLst Then
                            refno = 2
                            CollectCoilList(refno, tag_no)
                            CollectCoilList(refno, 22) '22 is for ISOVal
                            all_aga = True
                            CollectCoilList(refno, 7) 'AGASetup
                        Else

                            showForms()

                        End If

                    ElseIf Node.Tag.ToString = "Constants" Then
                        ' In each of these branches, the number passed to CollectData equals the
                        ' SubTag its *Val function queried: Constants 17, Keypad 19, Totalizer 18,
                        ' Curve 32, AI/AO 26 and 27, HSC 30 and 31, Clock 5, SOS 39. When changing
                        ' one, change both so that ParaDt describes the values being collected.
                        ParaDt = ConstantVal()
                        refno = 1
                        All_Data = False
                        all_aga = True
                        CollectData(refno, 17)

                    ElseIf Node.Tag.ToString = "Keypad" Then
                        ParaDt = KeyPadVal()
                        refno = 1
                        All_Data = False
                        all_aga = True
                        CollectData(refno, 19) '19 is for KeyPadVal
                    ElseIf Node.Tag.ToString = "Totalizer" Then
                        ParaDt = TotalizerVal()
                        refno = 1
                        All_Data = False
                        all_aga = True
                        CollectData(refno, 18) 'TotalizerVal
                    ElseIf Node.Tag.ToString = "Curve" Then
                        ParaDt = CurveVal()
                        refno = 1
                        All_Data = False
                        all_aga = True
                        CollectData(refno, 32) 'CurveVal
                    ElseIf Node.Tag.ToString = "AI/AO Slot-1" Then
                        ParaDt = AIAOSlot1Val()
                        refno = 1
                        All_Data = False
                        all_aga = True
                        CollectData(refno, 26)
                    ElseIf Node.Tag.ToString = "AI/AO Slot-2" Then
                        ParaDt = AIAOSlot2Val()
                        refno = 1
                        All_Data = False
                        all_aga = True
                        CollectData(refno, 27)
                    ElseIf Node.Tag.ToString = "DI/DO Slot-1" Then
                        ' The DI/DO branches read only coil lists, with SubTag 28 or 29, under
                        ' refno 2. They are the only branches here that set All_Data to True, and
                        ' they leave ParaDt holding whatever table was loaded last.
                        CoilLst = False
                        refno = 2
                        All_Data = True
                        all_aga = True
                        If Not CoilLst Then
                            CollectCoilList(refno, 28)
                        Else
                            showForms()
                        End If
                    ElseIf Node.Tag.ToString = "DI/DO Slot-2" Then
                        CoilLst = False
                        refno = 2
                        All_Data = True
                        all_aga = True
                        If Not CoilLst Then
                            CollectCoilList(refno, 29)
                        Else
                            showForms()
                        End If
                    ElseIf Node.Tag.ToString = "HSC Input Slot-1" Then
                        ParaDt = HSCSlot1Val()
                        refno = 1
                        All_Data = False
                        all_aga = True
                        CollectData(refno, 30)

                    ElseIf Node.Tag.ToString = "HSC Input Slot-2" Then
                        ParaDt = HSCSlot2Val()
                        refno = 1
                        All_Data = False
                        all_aga = True
                        CollectData(refno, 31)

                    ElseIf Node.Tag.ToString = "PID" Then
                        ' PID reads both register values and coils for SubTag 6. All_Data is not
                        ' changed here, and all_aga is raised between the two calls, so only the
                        ' coil request sees it as True.
                        ParaDt = PIDVal()
                        refno = 1
                        All_Data = False
                        CollectData(refno, 6)
                        CoilLst = False
                        all_aga = True
                        If Not CoilLst Then
                            refno = 2
                            CollectCoilList(refno, 6)
                        End If
                    ElseIf Node.Tag.ToString = "Clock" Then

                        ParaDt = ClockVal()
                        refno = 1
                        All_Data = False
                        all_aga = True
                        CollectData(refno, 5)
                    ElseIf Node.Tag.ToString = "SMS config" Then
                        ' SMS config uses refno 3 for register data and refno 4 for coils, both
                        ' with number 38. all_aga changes from False to True between the two
                        ' calls.
                        CoilLst = False
                        ParaDt = SMSVal()
                        refno = 3
                        All_Data = False
                        all_aga = False

                        CollectData(refno, 38)
                        refno = 4
                        All_Data = False
                        all_aga = True
                        If Not CoilLst Then
                            CollectCoilList(refno, 38)
                        End If
                    ElseIf Node.Tag.ToString = "I/O Selection" Then
                        ' I/O Selection follows the same two-step pattern as SMS config, using
                        ' refno 5 for data and refno 6 for coils with number 23.
                        CoilLst = False
                        ParaDt = IOSelectionVal()
                        refno = 5
                        All_Data = False
                        all_aga = False
                        CollectData(refno, 23)
                        refno = 6
                        All_Data = False
                        all_aga = True
                        If Not CoilLst Then
                            CollectCoilList(refno, 23)
                        End If
                    ElseIf Node.Tag.ToString = "Live I/O Values" Then
                        ' Live I/O Values and Stream Selection share refno 5 with I/O Selection
                        ' but make only a register request, with numbers 42 and 41.
                        CoilLst = False
                        ParaDt = LiveIOVal()
                        refno = 5
                        All_Data = False
                        all_aga = True
                        CollectData(refno, 42)
                    ElseIf Node.Tag.ToString = "I/O Summary" Then
                        ' Window nodes open their form through FormShow with a new instance each
                        ' time and collect nothing in this method.
                        objFrm = New frmIOSummary
                        FormShow(objFrm)
                    ElseIf Node.Tag.ToString = "Stream Selection" Then
                        CoilLst = False
                        ParaDt = StreamSelectionVal()
                        refno = 5
                        All_Data = False
                        all_aga = True
                        CollectData(refno, 41)
                    ElseIf Node.Tag.ToString = "SOS" Then
                        ParaDt = SOSVal()
                        refno = 1
                        All_Data = False
                        all_aga = True
                        CollectData(refno, 39)
                    ElseIf Node.Tag.ToString = "Daily" Then

                        ' Exactly one of the three archive flags is set to True, and they are set
                        ' before the new frmBsapArchive is created, so the form reads the chosen
                        ' period when it is built and shown.
                        frmBsapArchive.isDaily = True
                        frmBsapArchive.isHourly = False
                        frmBsapArchive.isMinutely = False
                        objFrm = New frmBsapArchive
                        FormShow(objFrm)
                    ElseIf Node.Tag.ToString = "Hourly" Then
                        frmBsapArchive.isDaily = False
                        frmBsapArchive.isHourly = True
                        frmBsapArchive.isMinutely = False
                        objFrm = New frmBsapArchive
                        FormShow(objFrm)
                    ElseIf Node.Tag.ToString = "Minutely" Then
                        frmBsapArchive.isDaily = False
                        frmBsapArchive.isHourly = False
                        frmBsapArchive.isMinutely = True
                        objFrm = New frmBsapArchive
                        FormShow(objFrm)
                    ElseIf Node.Tag.ToString = "Audit" Then
                        objFrm = New frmBsapAudit
                        FormShow(objFrm)

                    ElseIf Node.Tag.ToString = "FetchList" Then
                        objFrm = New frmUFetchList
                        FormShow(objFrm)
                    ElseIf Node.Tag.ToString = "SignalSearch" Then

                        objFrm = New frmSignalSearch
                        FormShow(objFrm)

                    ElseIf Node.Tag.ToString = "View History" Then

                        ' View History and Plot Graph are shown through the form class name rather
                        ' than FormShow, so no new instance is created here. On_Off_View is set
                        ' before Show.
                        frmViewHistory.On_Off_View = True
                        frmViewHistory.Show()

                    ElseIf Node.Tag.ToString = "Plot Graph" Then
                        frmBarGraph.Show()
                    End If
                ElseIf NodeLevel = 4 Then
                    ' At level 4, only children of the SpecialList node open a window, and other
                    ' level-4 nodes do nothing.
                    If Node.Parent.Tag.ToString = "SpecialList" Then
                        objFrm = New frmFetchSpecialList
                        FormShow(objFrm)
                    End If

                End If

            End If
        Catch ex As Exception
            ' Throw without an argument rethrows the original exception with its stack trace,
            ' after the Finally block has restored the UI.
            Throw
        Finally
            ' These restore steps run whether or not the Try block raises an exception.
            Prg1.Value = Prg1.Maximum
            ' Because the Try block contains the whole method body, the tree is re-enabled even
            ' when no branch ran or a collect call failed.
            pWait.Visible = False
            trvNode.Enabled = True
            Application.DoEvents()
        End Try
    End Sub
    ''' <summary>
    ''' Loads definitions for SubTag 17 with aga fixed at 3, so it does not depend on AgaType.
    ''' </summary>
    Public Function ConstantVal() As DataTable
        Dim MSD_dtTbl As DataTable
        Try
            Dim ds As DataSet
            Dim DtTbl As New DataTable
            Dim index As Integer
            Dim lst As New ArrayList

            ' The filter text is built by concatenation, with BristolType inserted as it stands
            ' and "Address" passed as the third argument. The result's first table is then used.
            ds = DAL.MakeSelectQuery(RMISConstant.Constants.TBLAGAPARAMETER, "aga=3 and SubTag=17 and fk_bristolTypeId=" & BristolType & "", "Address")
            For index = 0 To ds.Tables(0).Columns.Count - 1
                DtTbl.Columns.Add(ds.Tables(0).Columns(index).ColumnName.ToString)
            Next
            DtTbl.Columns.Add("MSD")
            ' DtTbl is rebound here to the query's first table, so the returned object is that
            ' DataTable itself, by reference, with the query's columns and rows. The column copies
            ' and the MSD column added above belong to the earlier, separate DataTable.
            DtTbl = ds.Tables(0)
            MSD_dtTbl = DtTbl
            Return MSD_dtTbl
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Loads definitions for SubTag 19 under the current AgaType. CInt throws InvalidCastException
    ''' if AgaType is not numeric text, and that exception reaches SelectData through the rethrow.
    ''' </summary>
    Function KeyPadVal() As DataTable
        Dim MSD_dtTbl As DataTable
        Try
            Dim ds As DataSet
            Dim DtTbl As New DataTable
            Dim index As Integer
            Dim lst As New ArrayList

            ds = DAL.MakeSelectQuery(RMISConstant.Constants.TBLAGAPARAMETER, "aga=" & CInt(AgaType) & " and SubTag=19 and fk_bristolTypeId=" & BristolType & "", "Address")

            For index = 0 To ds.Tables(0).Columns.Count - 1
                DtTbl.Columns.Add(ds.Tables(0).Columns(index).ColumnName.ToString)
            Next
            DtTbl.Columns.Add("MSD")
            DtTbl = ds.Tables(0)
            MSD_dtTbl = DtTbl
            Return MSD_dtTbl
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Loads definitions for SubTag 18 under the current AgaType, building and returning the table
    ''' the same way as ConstantVal.
    ''' </summary>
    Function TotalizerVal() As DataTable
        Dim MSD_dtTbl As DataTable
        Try
            Dim ds As DataSet
            Dim DtTbl As New DataTable
            Dim index As Integer
            Dim lst As New ArrayList

            ds = DAL.MakeSelectQuery(RMISConstant.Constants.TBLAGAPARAMETER, "aga=" & CInt(AgaType) & " and SubTag=18 and fk_bristolTypeId=" & BristolType & "", "Address")
            For index = 0 To ds.Tables(0).Columns.Count - 1
                DtTbl.Columns.Add(ds.Tables(0).Columns(index).ColumnName.ToString)
            Next
            DtTbl.Columns.Add("MSD")
            DtTbl = ds.Tables(0)

            MSD_dtTbl = DtTbl
            Return MSD_dtTbl
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Loads definitions for SubTag 39 under the current AgaType for the SOS node.
    ''' </summary>
    Function SOSVal() As DataTable
        Dim MSD_dtTbl As DataTable
        Try
            Dim ds As DataSet
            Dim DtTbl As New DataTable
            Dim index As Integer
            Dim lst As New ArrayList

            ds = DAL.MakeSelectQuery(RMISConstant.Constants.TBLAGAPARAMETER, "aga=" & CInt(AgaType) & " and SubTag=39 and fk_bristolTypeId=" & BristolType & "", "Address")
            For index = 0 To ds.Tables(0).Columns.Count - 1
                DtTbl.Columns.Add(ds.Tables(0).Columns(index).ColumnName.ToString)
            Next
            DtTbl.Columns.Add("MSD")
            DtTbl = ds.Tables(0)

            MSD_dtTbl = DtTbl
            Return MSD_dtTbl
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Loads definitions for SubTag 32 with aga fixed at 7, so the Curve node does not depend on
    ''' AgaType.
    ''' </summary>
    Function CurveVal() As DataTable
        Dim MSD_dtTbl As DataTable
        Try
            Dim ds As DataSet
            Dim DtTbl As New DataTable
            Dim index As Integer
            Dim lst As New ArrayList

            ds = DAL.MakeSelectQuery(RMISConstant.Constants.TBLAGAPARAMETER, "aga=7 and SubTag=32 and fk_bristolTypeId=" & BristolType & "", "Address")
            For index = 0 To ds.Tables(0).Columns.Count - 1
                DtTbl.Columns.Add(ds.Tables(0).Columns(index).ColumnName.ToString)
            Next
            DtTbl.Columns.Add("MSD")
            DtTbl = ds.Tables(0)

            MSD_dtTbl = DtTbl
            Return MSD_dtTbl
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Loads definitions for SubTag 26. When more than one stream is configured, the aga number
    ''' comes from Aga_stream(0) instead of the selected node.
    ''' </summary>
    Function AIAOSlot1Val() As DataTable
        Dim MSD_dtTbl As DataTable
        Try
            Dim ds As DataSet
            Dim DtTbl As New DataTable
            Dim index As Integer
            Dim lst As New ArrayList
            ' For example, with no_of_stream = 2, AgaType is overwritten with Aga_stream(0). The
            ' shared value stays changed after this call, so later functions that read AgaType use
            ' it too.
            If no_of_stream > 1 Then
                AgaType = Aga_stream(0)
            End If
            ds = DAL.MakeSelectQuery(RMISConstant.Constants.TBLAGAPARAMETER, "aga=" & CInt(AgaType) & " and SubTag=26 and fk_bristolTypeId=" & BristolType & "", "Address")
            For index = 0 To ds.Tables(0).Columns.Count - 1
                DtTbl.Columns.Add(ds.Tables(0).Columns(index).ColumnName.ToString)
            Next
            DtTbl.Columns.Add("MSD")
            DtTbl = ds.Tables(0)

            MSD_dtTbl = DtTbl
            Return MSD_dtTbl
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Loads definitions for SubTag 27 and applies the same multi-stream override of AgaType as
    ''' AIAOSlot1Val.
    ''' </summary>
    Function AIAOSlot2Val() As DataTable
        Dim MSD_dtTbl As DataTable
        Try
            Dim ds As DataSet
            Dim DtTbl As New DataTable
            Dim index As Integer
            Dim lst As New ArrayList
            If no_of_stream > 1 Then
                AgaType = Aga_stream(0)
            End If
            ds = DAL.MakeSelectQuery(RMISConstant.Constants.TBLAGAPARAMETER, "aga = " & CInt(AgaType) & " and SubTag=27 and fk_bristolTypeId=" & BristolType & "", "address")
            For index = 0 To ds.Tables(0).Columns.Count - 1
                DtTbl.Columns.Add(ds.Tables(0).Columns(index).ColumnName.ToString)
            Next
            DtTbl.Columns.Add("MSD")
            DtTbl = ds.Tables(0)

            MSD_dtTbl = DtTbl

            Return MSD_dtTbl
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Loads definitions for SubTag 28 under the current AgaType, using the same query and table
    ''' steps as the other loaders.
    ''' </summary>
    Function DIDOSlot1Val() As DataTable
        Dim MSD_dtTbl As DataTable
        Try
            Dim ds As DataSet
            Dim DtTbl As New DataTable
            Dim index As Integer
            Dim lst As New ArrayList

            ds = DAL.MakeSelectQuery(RMISConstant.Constants.TBLAGAPARAMETER, "aga = " & CInt(AgaType) & " and SubTag=28 and fk_bristolTypeId=" & BristolType & "", "address")
            For index = 0 To ds.Tables(0).Columns.Count - 1
                DtTbl.Columns.Add(ds.Tables(0).Columns(index).ColumnName.ToString)
            Next
            DtTbl.Columns.Add("MSD")
            DtTbl = ds.Tables(0)

            MSD_dtTbl = DtTbl
            Return MSD_dtTbl
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Loads definitions for SubTag 29 under the current AgaType.
    ''' </summary>
    Function DIDOSlot2Val() As DataTable
        Dim MSD_dtTbl As DataTable
        Try
            Dim ds As DataSet
            Dim DtTbl As New DataTable
            Dim index As Integer
            Dim lst As New ArrayList

            ds = DAL.MakeSelectQuery(RMISConstant.Constants.TBLAGAPARAMETER, "aga = " & CInt(AgaType) & " and SubTag=29 and fk_bristolTypeId=" & BristolType & "", "address")
            For index = 0 To ds.Tables(0).Columns.Count - 1
                DtTbl.Columns.Add(ds.Tables(0).Columns(index).ColumnName.ToString)
            Next
            DtTbl.Columns.Add("MSD")
            DtTbl = ds.Tables(0)

            MSD_dtTbl = DtTbl
            Return MSD_dtTbl
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Loads definitions for SubTag 30. Without a Try block, any exception propagates directly,
    ''' which matches the other loaders, whose Catch only rethrows.
    ''' </summary>
    Function HSCSlot1Val() As DataTable
        Dim ds As DataSet
        Dim DtTbl As New DataTable
        Dim index As Integer
        Dim lst As New ArrayList
        Dim i As Integer
        ds = DAL.MakeSelectQuery(RMISConstant.Constants.TBLAGAPARAMETER, "aga = " & CInt(AgaType) & " and SubTag=30 and fk_bristolTypeId=" & BristolType & "", "address")
        For index = 0 To ds.Tables(0).Columns.Count - 1
            DtTbl.Columns.Add(ds.Tables(0).Columns(index).ColumnName.ToString)
        Next
        DtTbl.Columns.Add("MSD")
        DtTbl = ds.Tables(0)

        Return DtTbl
    End Function

    ''' <summary>
    ''' Loads definitions for SubTag 31 under the current AgaType, with no Try block, like
    ''' HSCSlot1Val.
    ''' </summary>
    Function HSCSlot2Val() As DataTable
        Dim ds As DataSet
        Dim DtTbl As New DataTable
        Dim index As Integer
        Dim lst As New ArrayList
        Dim i As Integer
        ds = DAL.MakeSelectQuery(RMISConstant.Constants.TBLAGAPARAMETER, "aga = " & CInt(AgaType) & " and SubTag=31 and fk_bristolTypeId=" & BristolType & "", "address")
        For index = 0 To ds.Tables(0).Columns.Count - 1
            DtTbl.Columns.Add(ds.Tables(0).Columns(index).ColumnName.ToString)
        Next
        DtTbl.Columns.Add("MSD")
        DtTbl = ds.Tables(0)

        Return DtTbl
    End Function
    ''' <summary>
    ''' Loads definitions for SubTag 6 under the current AgaType. SelectData's PID branch pairs this
    ''' table with collect calls that use the same number.
    ''' </summary>
    Function PIDVal() As DataTable
        Dim MSD_dtTbl As DataTable
        Try
            Dim ds As DataSet
            Dim DtTbl As New DataTable
            Dim index As Integer
            Dim lst As New ArrayList

            ds = DAL.MakeSelectQuery(RMISConstant.Constants.TBLAGAPARAMETER, "aga = " & CInt(AgaType) & " and SubTag=6 and fk_bristolTypeId=" & BristolType & "", "address")
            For index = 0 To ds.Tables(0).Columns.Count - 1
                DtTbl.Columns.Add(ds.Tables(0).Columns(index).ColumnName.ToString)
            Next
            DtTbl.Columns.Add("MSD")
            DtTbl = ds.Tables(0)
            MSD_dtTbl = DtTbl
            Return MSD_dtTbl
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Loads definitions for SubTag 46 under the current AgaType, built the same way as the other
    ''' loaders.
    ''' </summary>
    Function NominationVal() As DataTable
        Dim MSD_dtTbl As DataTable
        Try
            Dim ds As DataSet
            Dim DtTbl As New DataTable
            Dim index As Integer
            Dim lst As New ArrayList

            ds = DAL.MakeSelectQuery(RMISConstant.Constants.TBLAGAPARAMETER, "aga = " & CInt(AgaType) & " and SubTag=46 and fk_bristolTypeId=" & BristolType & "", "address")
            For index = 0 To ds.Tables(0).Columns.Count - 1
                DtTbl.Columns.Add(ds.Tables(0).Columns(index).ColumnName.ToString)
            Next
            DtTbl.Columns.Add("MSD")
            DtTbl = ds.Tables(0)

            MSD_dtTbl = DtTbl
            Return MSD_dtTbl
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Loads definitions for SubTag 5 under the current AgaType. SelectData's Clock branch collects
    ''' with the same number.
    ''' </summary>
    Function ClockVal() As DataTable
        Dim MSD_dtTbl As DataTable
        Try
            Dim ds As DataSet
            Dim DtTbl As New DataTable
            Dim index As Integer
            Dim lst As New ArrayList

            ds = DAL.MakeSelectQuery(RMISConstant.Constants.TBLAGAPARAMETER, "aga=" & CInt(AgaType) & " and SubTag=5 and fk_bristolTypeId=" & BristolType & "", "Address")
            For index = 0 To ds.Tables(0).Columns.Count - 1
                DtTbl.Columns.Add(ds.Tables(0).Columns(index).ColumnName.ToString)
            Next
            DtTbl.Columns.Add("MSD")
            DtTbl = ds.Tables(0)

            MSD_dtTbl = DtTbl
            Return MSD_dtTbl
        Catch ex As Exception
            Throw
        End Try
    End Function
End Class
