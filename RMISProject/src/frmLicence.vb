Imports CommonLib
Imports System.Windows.Forms

''' <summary>
''' Runs the licence flow in stages. Load derives the expected key, and Timer1 checks the licence
''' store and then either moves on to frmLogin or unlocks the form. The user then creates a request
''' file, optionally mails it, selects a returned key file and registers it. The byte buffers, keys
''' and Readstr fields carry state from one handler to the next.
''' </summary>
Public Class frmLicence
    ''' <summary>
    ''' Working buffer for decoded key bytes. It is resized to the input length before each use, so
    ''' its declared size does not limit input.
    ''' </summary>
    Dim GByteVar(100) As Byte
    ''' <summary>
    ''' Trimmed copy of GByteVar that holds exactly the decoded bytes passed to Decrypt.
    ''' </summary>
    Dim GByteVar1(100) As Byte
    ''' <summary>
    ''' Set in Load to the process id, an underscore, then the machine id. It is also the first line
    ''' of every request file.
    ''' </summary>
    Dim GMachineKey As String
    ''' <summary>
    ''' Decrypted key text that counts as valid: "RMISLIC" followed by GMachineKey.
    ''' </summary>
    Dim GLicKey As String
    ''' <summary>
    ''' Raw text of the selected key file. BtnReg_Click stores it as the licence key.
    ''' </summary>
    Dim Readstr As String
    ''' <summary>
    ''' Request file path, taken from the save dialog or from the stored row in Load. btnSend_Click
    ''' attaches it.
    ''' </summary>
    Dim FilePath As String
    Dim DtStr As DateTime
    ''' <summary>
    ''' Builds a plain-text request with one value per line: machine key, "RMIS", version,
    ''' timestamp, then the six contact fields. It encrypts the text with TripleDES_LIC and writes
    ''' it to a .aap file after storing a fresh licence row. Its local Readstr and DtStr hide the
    ''' fields of the same name, so BtnReg_Click never sees this request text.
    ''' </summary>
    Private Sub BtnCreate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCreate.Click
        Dim EncryBytes As Byte()
        Dim DtStr As DateTime
        Dim str_App As String
        Dim Readstr As String
        Dim ar As Byte()

        Dim TripleDES_LIC As New TripleDES_LIC()
        Dim EncryStr As String = ""
        Dim st As tLicenseStore
        Dim flg As Integer
        Try

            'Validate  company info 
            If CTRL.checkall(Me, erp, True) = False Then
                Exit Sub
            End If
            SaveFileDialog1.Reset()
            SaveFileDialog1.Filter = "*.aap|*.aap"

            ' The default name is the computer name, an underscore, then day, month and year
            ' joined without padding or separators.
            SaveFileDialog1.FileName = MachineId.GetComp() & "_" & Now.Day.ToString() & Now.Month.ToString() & Now.Year.ToString()
            If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                str_App = SaveFileDialog1.FileName
            Else
                str_App = ""
            End If
            FilePath = str_App
            If str_App = "" Then
                MsgBox("Error:1001, File is not selected")
                Exit Sub
            End If

            ' Fallback for the case where GMachineKey is still empty when a request is built.
            If GMachineKey = "" Then
                GMachineKey = "666666999"
            End If
            DtStr = System.DateTime.Now()
            Dim tmpStr As String

            ' The timestamp is d/m/yyyy h:m:s with no zero padding.
            tmpStr = DtStr.Day & "/" & DtStr.Month & "/" & DtStr.Year & _
                " " & DtStr.Hour & ":" & DtStr.Minute & ":" & DtStr.Second

            Readstr = GMachineKey & vbCrLf + "RMIS" & vbCrLf + RMISConstant.Constants.Version & vbCrLf + _
                tmpStr & vbCrLf + txtName.Text & vbCrLf + txtBranch.Text & vbCrLf + txtAddress.Text & vbCrLf

            Readstr = Readstr & txtPerson.Text & vbCrLf & txtContactNum.Text & vbCrLf & txtMail.Text & vbCrLf
            EncryBytes = TripleDES_LIC.Encrypt(Readstr)

            If EncryBytes.Length > 0 Then
                Dim DrData As DataSet
                EncryStr = ""
              
                ' When rows exist, MakeDeleteQuery is called with an empty condition before the
                ' insert. The new row's LicKey is empty, and Timer1_Tick skips empty keys, so this
                ' row alone never unlocks the program.
                DrData = MakeSelectQuery(RMISConstant.Constants.TBLLICSTRORE, "", "")
                If DrData.Tables(0).Rows.Count > 0 Then
                    MakeDeleteQuery(RMISConstant.Constants.TBLLICSTRORE, "")
                End If
                st = New tLicenseStore
                st.pk_licno = 0
                st.LicType = "RMIS"
                st.LicKey = ""
                st.Licstatus = "Active"
                st.CompName = MachineId.GetComp()
                st.Licdt = DtStr
                st.CompanyName = txtName.Text
                st.Branch = txtBranch.Text
                st.Address = txtAddress.Text
                st.ContactPerson = txtPerson.Text
                st.ContactNumber = txtContactNum.Text
                st.MailId = txtMail.Text
                st.Version = RMISConstant.Constants.Version
                st.filePath = FilePath
                flg = MakeInsertQuery(RMISConstant.Constants.TBLLICSTRORE, st.ToArray, st.FieldName)

                ' Each encrypted byte becomes one character through Chr; for example, bytes 65 and
                ' 66 give "AB".
                For i = 0 To EncryBytes.Length - 1
                    EncryStr = EncryStr & Chr(EncryBytes(i))
                Next

                WriteToFile(str_App, EncryStr)
                MsgBox("License file is generated sucessfully")
            Else
                MsgBox("Error:1011, File is not generated")
            End If
        Catch ex As Exception
            ' Any failure, including a failed insert or write, ends here with one generic message.
            MsgBox("Error:1020, File is not generated")
        End Try

    End Sub

    ''' <summary>
    ''' Reads a .key file, turns its text back into bytes and decrypts them with TripleDES_LIC_A. It
    ''' enables registration only when the result equals GLicKey. It needs GMachineKey, which Load
    ''' sets.
    ''' </summary>
    Private Sub BtnSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSelect.Click
        Dim str As String
        Dim fls As String
        Dim i, j As Integer
        Dim TripleDES_LIC_A As New TripleDES_LIC_A()

        If GMachineKey = "" Then
            MsgBox("Error:1010, File is not generated")
            Exit Sub
        End If

        OpenFileDialog1.Reset()
        OpenFileDialog1.Filter = "*.key|*.key"

        ' The dialog result is not checked. A cancel leaves FileName empty, and the handler
        ' returns below.
        OpenFileDialog1.ShowDialog()
        str = OpenFileDialog1.FileName

        If str = "" Then
            Exit Sub
        End If
        Try
            Readstr = ReadToFile(str)
            lbFilename.Text = str

            If Readstr.Length > 0 Then
                ReDim GByteVar(Readstr.Length - 1)
                j = 0
                For i = 0 To Readstr.Length - 1
                    ' The two-character sequence backslash, zero stands for a zero byte, and the
                    ' extra i increment skips the zero digit. For example, the text A\0B (four
                    ' characters) decodes to bytes 65, 0, 66, with j ending at 3.
                    If Mid(Readstr, i + 1, 2) = "\0" Then
                        GByteVar(j) = 0
                        i = i + 1
                    Else
                        GByteVar(j) = Asc(Mid(Readstr, i + 1, 1))
                    End If
                    j = j + 1
                Next
                ' j counts decoded bytes, which is fewer than the text length whenever escapes
                ' occur, hence the trimmed copy.
                ReDim GByteVar1(j - 1)
                For i = 0 To j - 1
                    GByteVar1(i) = GByteVar(i)
                Next

                fls = TripleDES_LIC_A.Decrypt(GByteVar1)
                If fls = GLicKey Then
                    lbstatus.Text = "License found, Please register it"
                    BtnReg.Enabled = True
                Else
                    MsgBox("Error:201,Invalid License file")
                End If
            Else
                MsgBox("Error:1001, File is not selected")
            End If
        Catch e1 As Exception
            ' A key of the wrong length is told apart by the exact exception message. Any other
            ' failure gets code 1020.
            If "Length of the data to decrypt is invalid." = e1.Message Then
                MsgBox("Error:1019,Invalid License file")
            Else
                MsgBox("Error:1020,Invalid License file")
            End If
        End Try
    End Sub

    ''' <summary>
    ''' End stops the whole application at once, not only this form.
    ''' </summary>
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        End
    End Sub

    ''' <summary>
    ''' Registers the key text read by BtnSelect_Click, unless some stored row already decrypts to
    ''' GLicKey, in which case it goes straight to login. The button is disabled first so a second
    ''' click cannot repeat the update.
    ''' </summary>
    Private Sub BtnReg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnReg.Click
        Dim ar As Byte()

        Dim i, j, k As Integer
        Dim flg As Boolean
        Dim DrData, DrData1 As DataSet
        Dim tmp, fls As String

        Dim TripleDES_LIC_A As New TripleDES_LIC_A()
        BtnReg.Enabled = False
        Try
            DrData1 = MakeSelectQuery(RMISConstant.Constants.TBLLICSTRORE, "", "")
            flg = False
            For i = 0 To DrData1.Tables(0).Rows.Count - 1
                tmp = DrData1.Tables(0).Rows(i)("lickey").ToString()
                If tmp.Length > 0 Then
                    ' Converts the stored key one character per byte before decryption.
                    ReDim GByteVar(tmp.Length - 1)
                    For k = 0 To tmp.Length - 1
                        GByteVar(k) = Asc(Mid(tmp, k + 1, 1))
                    Next

                    fls = TripleDES_LIC_A.Decrypt(GByteVar)
                End If
                If fls = GLicKey Then
                    flg = True
                End If
            Next

            If flg = False Then
                DrData = MakeSelectQuery(RMISConstant.Constants.TBLLICSTRORE, "", "")
                ' Quotes are doubled for the query text. Timer1_Tick undoes this before decoding.
                Readstr = Replace(Readstr, "'", "''")
                Dim st As tLicenseStore

                st = New tLicenseStore
                st.pk_licno = 0
                st.LicType = "RMIS"
                st.LicKey = Readstr
                st.Licstatus = "Active"
                st.CompName = MachineId.GetComp()
                st.CompanyName = txtName.Text
                st.Branch = txtBranch.Text
                st.Address = txtAddress.Text
                st.ContactPerson = txtPerson.Text
                st.ContactNumber = txtContactNum.Text
                st.MailId = txtMail.Text
                st.Version = RMISConstant.Constants.Version
                ' The licence date and file path are copied from the first stored row so the
                ' update keeps the values written by BtnCreate_Click.
                If DrData.Tables(0).Rows.Count > 0 Then
                    st.Licdt = CDate(DrData.Tables(0).Rows(0)("licdt"))
                End If
                If DrData.Tables(0).Rows.Count > 0 Then
                    st.filePath = CStr(DrData.Tables(0).Rows(0)("filePath"))
                End If
                ' The update is called with an empty condition. A positive count means at least
                ' one row changed, and the user moves on to login.
                j = MakeUpdateQuery(RMISConstant.Constants.TBLLICSTRORE, st.FieldName, st.ToArray, "")
                If j > 0 Then
                    Me.Hide()
                    frmLogin.Show()
                Else
                    MsgBox("Error in Registeration")
                End If
            Else
                MsgBox("License already exist")
                Me.Hide()
                frmLogin.Show()
            End If
        Catch ex As Exception
            MsgBox("Error in Registration")
        End Try

    End Sub


    ''' <summary>
    ''' Derives GMachineKey and GLicKey, then locks the form until Timer1_Tick has checked the
    ''' store. It fills the contact fields and FilePath from the first stored row so an earlier
    ''' request need not be retyped.
    ''' </summary>
    Private Sub frmLicence_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            GMachineKey = MachineId.getid
            If GMachineKey = "" Then
                GMachineKey = "666666999"
            End If
            ' The value from MachineId.GetProcessId is placed in front, so the expected key
            ' depends on both values.
            GMachineKey = MachineId.GetProcessId & "_" & GMachineKey
            GLicKey = "RMISLIC" & GMachineKey

            BtnReg.Enabled = False

            ' The form stays disabled until Timer1_Tick decides. If the store holds a valid key,
            ' the form is hidden without ever being enabled.
            Me.Enabled = False
            Dim DrData As DataSet
            DrData = MakeSelectQuery(RMISConstant.Constants.TBLLICSTRORE, "", "")
            If DrData.Tables(0).Rows.Count > 0 Then
                txtName.Text = CStr(DrData.Tables(0).Rows(0)("CompanyName"))
                txtBranch.Text = CStr(DrData.Tables(0).Rows(0)("Branch"))
                txtAddress.Text = CStr(DrData.Tables(0).Rows(0)("Address"))
                txtContactNum.Text = CStr(DrData.Tables(0).Rows(0)("contactnumber"))
                txtPerson.Text = CStr(DrData.Tables(0).Rows(0)("contactperson"))
                txtMail.Text = CStr(DrData.Tables(0).Rows(0)("mailid"))
                FilePath = DrData.Tables(0).Rows(0)("filePath").ToString
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "frmLicence_Load", Now)
        End Try
    End Sub

    ''' <summary>
    ''' Runs once. It decodes every stored key, undoing doubled quotes and the backslash-zero escape
    ''' as BtnSelect_Click does, and compares each result with GLicKey. A match hides this form and
    ''' opens frmLogin; otherwise the form is enabled for a new request.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim i, k, j As Integer
        Dim DrData As DataSet
        Dim tmp As String
        Dim fls As String
        Dim TripleDES_LIC_A As New TripleDES_LIC_A()

        Try
            DrData = MakeSelectQuery(RMISConstant.Constants.TBLLICSTRORE, "", "")
            Dim flg As Boolean
            flg = False
            For i = 0 To DrData.Tables(0).Rows.Count - 1
                tmp = CStr(DrData.Tables(0).Rows(i)("lickey"))
                tmp = Replace(tmp, "''", "'")
                If Len(tmp) > 0 Then
                    ReDim GByteVar(tmp.Length - 1)
                    j = 0
                    For k = 0 To tmp.Length - 1
                        If Mid(tmp, k + 1, 2) = "\0" Then
                            GByteVar(j) = 0
                            k = k + 1
                        Else
                            GByteVar(j) = Asc(Mid(tmp, k + 1, 1))
                        End If
                        j = j + 1
                    Next
                    ReDim GByteVar1(j - 1)
                    For k = 0 To j - 1
                        GByteVar1(k) = GByteVar(k)
                    Next
                    fls = TripleDES_LIC_A.Decrypt(GByteVar1)
                End If
                ' Rows with an empty key, such as the one written by BtnCreate_Click, never count
                ' as a match.
                If Len(tmp) > 0 And fls = GLicKey Then
                    flg = True
                End If
            Next
            If flg = False Then
                Me.Enabled = True
            Else
                Me.Hide()
                frmLogin.Show()
            End If
            ' The timer is stopped on both paths so the check is not repeated.
            Timer1.Enabled = False
            Timer1.Stop()
        Catch ex As Exception
            Timer1.Enabled = False
            Timer1.Stop()
            ' Any failure, including a failed query, is reported as an unreachable server and
            ' leaves the form usable.
            MsgBox("Remote database server is not found")
            Me.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Mails the request file through the MAPI controls: sign on, share the session id, compose,
    ''' fill in recipient, subject, note and attachment, send, then sign off. It runs only when the
    ''' form fields pass validation and FilePath names an existing file.
    ''' </summary>
    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        Try
            If CTRL.checkall(Me, erp, True) = False Then
                Exit Sub
            End If

            If System.IO.File.Exists(FilePath) = True Then
                AxMAPISession1.SignOn()
                AxMAPIMessages1.SessionID = AxMAPISession1.SessionID
                AxMAPIMessages1.Compose()

                ' The recipient display name is taken from the mail field on the form.
                AxMAPIMessages1.RecipDisplayName = txtMail.Text
                AxMAPIMessages1.MsgSubject = "Request for License"
                AxMAPIMessages1.MsgNoteText = "As enclosed"
                AxMAPIMessages1.AttachmentPathName = FilePath
                AxMAPIMessages1.Send()
                AxMAPISession1.SignOff()
            Else
                MsgBox("Linense file is not created")
            End If
        Catch ex As Exception
            SystemErrorLog(ex, Me.Name, "btnSend_Click", Now)
        End Try

    End Sub
End Class
