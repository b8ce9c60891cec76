Namespace DoDeletePage
Public Class Form1
    ' Written by the Setting dialog when it is confirmed, read by Start.
    Public Set_SaveFolder As String
    Public AddPassword As String
    Public iPass As Integer
    Public OwnerPass As String
    Public UserPass As String
    Public OutFileName As String
    Public RemoveList As List(Of Integer)

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        For Each fn As String In OpenFileDialog1.FileNames
            ' The Setting takes paths apart at "\", whatever the system's separator is.
            dgPDF.Rows.Add(fn.Replace(IO.Path.DirectorySeparatorChar, "\"c))
        Next
    End Sub

    Private Sub btnSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetting.Click
        Setting.ShowDialog()
    End Sub

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        If RemoveList Is Nothing Then
            MsgBox("Please confirm the settings first.", MsgBoxStyle.Exclamation, "Warning")
            Exit Sub
        End If
        For iCount As Integer = 0 To dgPDF.RowCount - 1
            Dim fn As String = dgPDF("colFile", iCount).Value
            Try
                ' The whole file is read first, so the result may be saved over it.
                Dim reader As New iTextSharp.text.pdf.PdfReader(IO.File.ReadAllBytes(fn))
                Dim keep As New List(Of Integer)
                For p As Integer = 1 To reader.NumberOfPages
                    If Not RemoveList.Contains(p) Then keep.Add(p)
                Next
                reader.SelectPages(keep)
                Using fs As New IO.FileStream(dgPDF("dgSaveas", iCount).Value, IO.FileMode.Create)
                    Dim stamper As New iTextSharp.text.pdf.PdfStamper(reader, fs)
                    If AddPassword = "True" Then stamper.SetEncryption(True, UserPass, OwnerPass, iPass)
                    stamper.Close()
                End Using
            Catch ex As Exception
                MsgBox(fn & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "Warning")
            End Try
        Next
        MsgBox("Done.", MsgBoxStyle.Information, "Delete Page")
        Dim folder As String = Set_SaveFolder
        If folder = "" AndAlso dgPDF.RowCount > 0 Then folder = Mid(dgPDF("dgSaveas", 0).Value, 1, InStrRev(dgPDF("dgSaveas", 0).Value, "\"))
        ' The folder goes to the desktop's file manager by name: Mono's shell execute of a folder
        ' does not reach xdg-open.
        If Setting.chkOpen.Checked AndAlso folder <> "" Then
            Process.Start(If(IO.Path.DirectorySeparatorChar = "/"c, "xdg-open", "explorer.exe"), """" & folder.Replace("\"c, IO.Path.DirectorySeparatorChar) & """")
        End If
    End Sub

End Class
End Namespace
