' A settings dialog that gathers which pages to delete (one page, a range, or a comma list), where
' to save, optional passwords with permission flags, and an optional output name, then writes them
' into fields on Form1. Every input check in btnOk_Click runs before anything is written, so a
' rejected entry leaves Form1 as it was. After the settings are stored, SetSaveAsPaths fills each
' dgPDF row's save-as path, and only then is RemoveList assigned and the dialog closed. Load wires
' digit filtering to the three page boxes and syncs which controls are enabled with the current
' checkbox and radio states.
Namespace DoDeletePage
Public Class Setting
    Private Sub Setting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs at load so the permission and password controls match the checkbox's initial state
        ' before any CheckedChanged event fires.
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
        ' Saving to a new folder needs a path, so the check rejects that choice when the path box
        ' is empty.
        If txtOutPut.Text = "" AndAlso rdoSaveNew.Checked = True Then
            MsgBox("There is no folder path will be saved.", MsgBoxStyle.Exclamation, "Warning")
            Exit Sub
        End If

        Dim pages As New List(Of Integer)
        ' If none of the three page options is checked, pages stays empty and an empty list is
        ' still passed on.
        If rdo1.Checked = True Then
            Dim pageText As String = txt1.Text.Trim
            If Not Integer.TryParse(pageText, Nothing) Then : MsgBox("Please enter an Integer that will be deleted.", MsgBoxStyle.Exclamation, "Warning") : Exit Sub : End If
            pages.Add(pageText)
        ElseIf rdo2.Checked = True Then
            Dim firstPage As String = txt21.Text.Trim
            Dim lastPage As String = txt22.Text.Trim
            If Not Integer.TryParse(firstPage, Nothing) Or Not Integer.TryParse(lastPage, Nothing) Then : MsgBox("Please enter an Integer that will be deleted.", MsgBoxStyle.Exclamation, "Warning") : Exit Sub : End If
            ' Compares numerically, so "9" to "10" passes even though "10" sorts before "9" as
            ' text; the first page must be at least 1.
            If CDec(firstPage) > CDec(lastPage) OrElse CDec(firstPage) <= 0 OrElse CDec(lastPage) < 0 Then
                MsgBox("Please enter a page from small to large.", MsgBoxStyle.Exclamation, "Warning")
                Exit Sub
            Else
                ' Inclusive range, so first 3 and last 5 adds 3, 4 and 5.
                For i As Integer = CInt(firstPage) To CInt(lastPage)
                    pages.Add(i)
                Next
            End If
        ElseIf rdo3.Checked = True Then
            Dim pageText As String = txt3.Text
            If pageText.Trim <> "" Then : pageText = pageText.Replace(",", ",") : End If
            If pageText.Trim = "" Then : MsgBox("Please enter an Integer that will be deleted.", MsgBoxStyle.Exclamation, "Warning") : Exit Sub : End If

            ' Trims one leading and one trailing comma so Split yields no empty end entries; for
            ' example ",2,5," becomes "2,5" and splits to "2" and "5".
            If Mid(pageText, 1, 1) = "," Then : pageText = Mid(pageText, 2) : End If
            If pageText.Length > 0 AndAlso Mid(pageText, pageText.Length) = "," Then : pageText = Mid(pageText, 1, pageText.Length - 1) : End If

            Dim entries As String() = Split(pageText, ",")
            For i As Integer = 0 To entries.Length - 1
                ' Non-integer and non-positive entries are skipped without a message. Duplicates
                ' are kept.
                If Integer.TryParse(entries(i), Nothing) AndAlso entries(i) > 0 Then
                    pages.Add(entries(i))
                End If
            Next
        End If

        ' The old-folder choice stores an empty folder, and the new-folder choice stores the
        ' chosen path with a trailing backslash.
        If rdoSaveOld.Checked = True Then
            My.Forms.Form1.Set_SaveFolder = ""
        ElseIf rdoSaveNew.Checked = True Then
            My.Forms.Form1.Set_SaveFolder = txtOutPut.Text & "\"
        End If

        If chkAddPassword.Checked = True Then
            My.Forms.Form1.AddPassword = "True"
            Dim permissions As Integer = 0
            ' This assigns instead of OR-ing, so it must stay the first flag set or it would wipe
            ' earlier bits. AllowPrinting already holds AllowDegradedPrinting, so degraded printing
            ' adds nothing when printing is checked.
            If chkAllowPrinting.Checked = True Then : permissions = iTextSharp.text.pdf.PdfWriter.AllowPrinting : End If
            If chkAllowCopy.Checked = True Then : permissions = permissions Or iTextSharp.text.pdf.PdfWriter.AllowCopy : End If
            If chkAllowModifyContents.Checked = True Then : permissions = permissions Or iTextSharp.text.pdf.PdfWriter.AllowModifyContents : End If
            If chkAllowModifyAnnotations.Checked = True Then : permissions = permissions Or iTextSharp.text.pdf.PdfWriter.AllowModifyAnnotations : End If
            If chkAllowFillIn.Checked = True Then : permissions = permissions Or iTextSharp.text.pdf.PdfWriter.AllowFillIn : End If
            If chkAllowScreenReaders.Checked = True Then : permissions = permissions Or iTextSharp.text.pdf.PdfWriter.AllowScreenReaders : End If
            If chkAllowAssembly.Checked = True Then : permissions = permissions Or iTextSharp.text.pdf.PdfWriter.AllowAssembly : End If
            If chkAllowDegradedPrinting.Checked = True Then : permissions = permissions Or iTextSharp.text.pdf.PdfWriter.AllowDegradedPrinting : End If
            ' Holds the OR of the PdfWriter permission bits, so each checked box adds its flag.
            My.Forms.Form1.iPass = permissions
            My.Forms.Form1.OwnerPass = txtOwnerPassword.Text
            My.Forms.Form1.UserPass = txtUserPassword.Text
        Else
            My.Forms.Form1.AddPassword = ""
            My.Forms.Form1.OwnerPass = Nothing
            My.Forms.Form1.UserPass = Nothing

        End If
        ' A name is used only when the box is checked and the trimmed text is not empty; otherwise
        ' an empty name is stored.
        If chkFileName.Checked = True And txtFileName.Text.Trim <> "" Then
            My.Forms.Form1.OutFileName = txtFileName.Text.Trim
        Else
            My.Forms.Form1.OutFileName = ""
        End If
        ' Uses the same checkbox and folder choices just stored, so the save-as column agrees with
        ' the Form1 fields.
        SetSaveAsPaths()
        My.Forms.Form1.RemoveList = pages
        Me.Close()
    End Sub

    Private Sub SetSaveAsPaths()
        If My.Forms.Form1.dgPDF.RowCount = 0 Then
            Exit Sub
        ElseIf My.Forms.Form1.dgPDF.RowCount > 0 Then
            For iCount As Integer = 0 To My.Forms.Form1.dgPDF.RowCount - 1
                Dim fn As String = My.Forms.Form1.dgPDF("colFile", iCount).Value
                Dim o_fn As String = ""
                ' Adds the row index to the custom name so rows don't share a target, for example
                ' "out-0" and "out-1".
                If chkFileName.Checked = True And txtFileName.Text.Trim <> "" Then
                    o_fn = txtFileName.Text.Trim & "-" & iCount.ToString
                Else
                    ' Keeps the text after the last backslash; "C:\a\b.pdf" gives position 5 and
                    ' yields "b.pdf", and a path with no backslash is kept whole.
                    o_fn = Mid(fn, InStrRev(fn, "\") + 1)
                End If
                ' Takes the last four characters without regard to case, so "x.PDF" is kept as is
                ' and "report" becomes "report.pdf".
                If o_fn.Length >= 5 AndAlso Mid(o_fn, o_fn.Length - 3).ToLower = ".pdf" Then
                Else
                    o_fn = o_fn & ".pdf"
                End If
                If rdoSaveOld.Checked = True Then
                    ' Keeps the source folder with its trailing backslash and swaps in the new
                    ' file name.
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
    ''' <summary>
    ''' Called at load and on each checkbox change so the eight permission boxes and both password
    ''' boxes are usable only while passwords are enabled.
    ''' </summary>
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
        ' Each call adds one more KeyPress handler to the given box.
        AddHandler TXT.KeyPress, AddressOf TextBox_KeyPress
    End Sub

    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' A digit whose bytes under the default encoding number two is a double-byte (full-width)
        ' digit and is rejected, along with every non-digit key.
        If Not (Char.IsDigit(e.KeyChar) AndAlso System.Text.Encoding.Default.GetBytes(e.KeyChar.ToString).Length <> 2) Then
            e.Handled = True
        End If
        ' Backspace and the period are let through afterward, overriding the rejection above.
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
