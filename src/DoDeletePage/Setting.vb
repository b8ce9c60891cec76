Namespace DoDeletePage
Public Class Setting
    Private Sub Setting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This syncs the enabled states with the designer defaults. Encryption starts unchecked
        ' and "save to original" starts selected.
        Password_Enabled()
        NumPress(txt1) : NumPress(txt21) : NumPress(txt22)
        txtOutPut.Enabled = rdoSaveNew.Checked : btnBrowseOut.Enabled = rdoSaveNew.Checked
    End Sub
    ''' <summary>
    ''' 確定
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If txtOutPut.Text = "" AndAlso rdoSaveNew.Checked = True Then
            MsgBox("There is no folder path will be saved.", MsgBoxStyle.Exclamation, "Warning")
            Exit Sub
        End If

        Dim DPLish As New List(Of Integer)
        If rdo1.Checked = True Then
            Dim sssd As String = txt1.Text.Trim
            If Not Integer.TryParse(sssd, Nothing) Then : MsgBox("Please enter an Integer that will be deleted.", MsgBoxStyle.Exclamation, "Warning") : Exit Sub : End If
            DPLish.Add(sssd)
        ElseIf rdo2.Checked = True Then
            Dim sdgh As String = txt21.Text.Trim
            Dim sdgh2 As String = txt22.Text.Trim
            If Not Integer.TryParse(sdgh, Nothing) Or Not Integer.TryParse(sdgh2, Nothing) Then : MsgBox("Please enter an Integer that will be deleted.", MsgBoxStyle.Exclamation, "Warning") : Exit Sub : End If
            ' The start page must be at least 1 and no larger than the end page. For example, 3 to
            ' 5 adds 3, 4 and 5.
            If CDec(sdgh) > CDec(sdgh2) OrElse CDec(sdgh) <= 0 OrElse CDec(sdgh2) < 0 Then
                MsgBox("Please enter a page from small to large.", MsgBoxStyle.Exclamation, "Warning")
                Exit Sub
            Else
                For i As Integer = CInt(sdgh) To CInt(sdgh2)
                    DPLish.Add(i)
                Next
            End If
        ElseIf rdo3.Checked = True Then
            Dim sssd As String = txt3.Text
            If sssd.Trim <> "" Then : sssd = sssd.Replace(",", ",") : End If
            If sssd.Trim = "" Then : MsgBox("Please enter an Integer that will be deleted.", MsgBoxStyle.Exclamation, "Warning") : Exit Sub : End If

            ' One leading and one trailing comma are dropped so Split returns no empty edge
            ' entries. For example, ",2,5," becomes "2,5" and then {2, 5}.
            If Mid(sssd, 1, 1) = "," Then : sssd = Mid(sssd, 2) : End If
            If sssd.Length > 0 AndAlso Mid(sssd, sssd.Length) = "," Then : sssd = Mid(sssd, 1, sssd.Length - 1) : End If

            Dim sdgezzz As String() = Split(sssd, ",")
            For i As Integer = 0 To sdgezzz.Length - 1
                ' Non-integer and non-positive entries are skipped without a message. Duplicates
                ' are kept.
                If Integer.TryParse(sdgezzz(i), Nothing) AndAlso sdgezzz(i) > 0 Then
                    DPLish.Add(sdgezzz(i))
                End If
            Next
        End If

        If rdoSaveOld.Checked = True Then
            My.Forms.Form1.Set_SaveFolder = ""
        ElseIf rdoSaveNew.Checked = True Then
            ' A backslash is appended, so the stored folder always ends in "\".
            My.Forms.Form1.Set_SaveFolder = txtOutPut.Text & "\"
        End If

        If chkAddPassword.Checked = True Then
            My.Forms.Form1.AddPassword = "True"
            Dim inumber As Integer = 0
            ' This assigns instead of OR-ing, so it must stay the first flag set or it would wipe
            ' earlier bits. 2052 already contains 4, so degraded printing adds nothing when
            ' printing is checked.
            If chkAllowPrinting.Checked = True Then : inumber = 2052 : End If
            If chkAllowCopy.Checked = True Then : inumber = inumber Or 16 : End If
            If chkAllowModifyContents.Checked = True Then : inumber = inumber Or 8 : End If
            If chkAllowModifyAnnotations.Checked = True Then : inumber = inumber Or 32 : End If
            If chkAllowFillIn.Checked = True Then : inumber = inumber Or 256 : End If
            If chkAllowScreenReaders.Checked = True Then : inumber = inumber Or 512 : End If
            If chkAllowAssembly.Checked = True Then : inumber = inumber Or 1024 : End If
            If chkAllowDegradedPrinting.Checked = True Then : inumber = inumber Or 4 : End If
            My.Forms.Form1.iPass = inumber
            My.Forms.Form1.OwnerPass = txtOwnerPassword.Text
            My.Forms.Form1.UserPass = txtUserPassword.Text
        Else
            ' An empty string means no encryption. iPass is left as it was.
            My.Forms.Form1.AddPassword = ""
            My.Forms.Form1.OwnerPass = Nothing
            My.Forms.Form1.UserPass = Nothing

        End If
        If chkFileName.Checked = True And txtFileName.Text.Trim <> "" Then
            My.Forms.Form1.OutFileName = txtFileName.Text.Trim
        Else
            My.Forms.Form1.OutFileName = ""
        End If
        rdoSave()
        My.Forms.Form1.RemoveList = DPLish
        Me.Close()
    End Sub

    Private Sub rdoSave()
        If My.Forms.Form1.dgPDF.RowCount = 0 Then
            Exit Sub
        ElseIf My.Forms.Form1.dgPDF.RowCount > 0 Then
            For iCount As Integer = 0 To My.Forms.Form1.dgPDF.RowCount - 1
                Dim fn As String = My.Forms.Form1.dgPDF("colFile", iCount).Value
                Dim o_fn As String = ""
                If chkFileName.Checked = True And txtFileName.Text.Trim <> "" Then
                    ' Renamed outputs get a zero-based row index. For example, "out" gives out-0
                    ' and out-1.
                    o_fn = txtFileName.Text.Trim & "-" & iCount.ToString
                Else
                    ' InStrRev returns 0 when there is no backslash, so the whole string is used.
                    o_fn = Mid(fn, InStrRev(fn, "\") + 1)
                End If
                ' Mid takes the last four characters, and the test ignores case. A bare ".pdf" is
                ' shorter than 5, so it becomes ".pdf.pdf".
                If o_fn.Length >= 5 AndAlso Mid(o_fn, o_fn.Length - 3).ToLower = ".pdf" Then
                Else
                    o_fn = o_fn & ".pdf"
                End If
                If rdoSaveOld.Checked = True Then
                    ' This keeps the source folder, including its trailing backslash.
                    My.Forms.Form1.dgPDF("dgSaveas", iCount).Value = Mid(fn, 1, InStrRev(fn, "\")) + o_fn
                Else
                    My.Forms.Form1.dgPDF("dgSaveas", iCount).Value = txtOutPut.Text & "\" & o_fn
                End If
            Next
        End If
    End Sub


    Private Sub btnBrowseOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseOut.Click
        If (folderBrowserDialog1.ShowDialog() = DialogResult.OK) Then : txtOutPut.Text = folderBrowserDialog1.SelectedPath : End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub chkAddPassword_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAddPassword.CheckedChanged
        Password_Enabled()
    End Sub
    Public Sub Password_Enabled()
        chkAllowPrinting.Enabled = chkAddPassword.Checked
        chkAllowCopy.Enabled = chkAddPassword.Checked
        chkAllowModifyContents.Enabled = chkAddPassword.Checked
        chkAllowModifyAnnotations.Enabled = chkAddPassword.Checked
        chkAllowFillIn.Enabled = chkAddPassword.Checked
        chkAllowScreenReaders.Enabled = chkAddPassword.Checked
        chkAllowAssembly.Enabled = chkAddPassword.Checked
        chkAllowDegradedPrinting.Enabled = chkAddPassword.Checked
        txtOwnerPassword.Enabled = chkAddPassword.Checked
        txtUserPassword.Enabled = chkAddPassword.Checked
    End Sub

    Public Sub NumPress(ByVal TXT As TextBox)
        AddHandler TXT.KeyPress, AddressOf TextBox_KeyPress
    End Sub

    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Digits are accepted only when they take other than two bytes in the system default
        ' encoding, which turns away full-width digits on double-byte code pages. This check must
        ' stay above the next one, which lets Backspace and "." through again.
        If Not (Char.IsDigit(e.KeyChar) AndAlso System.Text.Encoding.Default.GetBytes(e.KeyChar.ToString).Length <> 2) Then
            e.Handled = True
        End If
        If e.KeyChar = ControlChars.Back OrElse e.KeyChar = "."c Then
            e.Handled = False
        End If
    End Sub

    Private Sub chkFileName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFileName.CheckedChanged
        txtFileName.Enabled = chkFileName.Checked
    End Sub

    Private Sub rdoSaveNew_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSaveNew.CheckedChanged
        txtOutPut.Enabled = rdoSaveNew.Checked : btnBrowseOut.Enabled = rdoSaveNew.Checked
    End Sub

End Class
End Namespace
