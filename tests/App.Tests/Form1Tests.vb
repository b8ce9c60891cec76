''' <summary>
''' Form1's Start button is tested end to end on real PDFs in a fresh temp folder. Each test builds
''' a five-page PDF whose pages differ in width, confirms the Setting dialog through Confirm, and
''' presses Start inside Answered so that the message boxes are closed and recorded. It then reopens
''' the output with PdfReader and checks the page widths. The widths show which pages survived:
''' deleting pages 2 and 3 leaves 100, 400 and 500.
''' </summary>
Public Class Form1Tests
    Private main As Form1
    Private dir As String

    <SetUp>
    Public Sub SetUp()
        ' My.Forms.Form1 is one default instance shared by every test, so grid rows and RemoveList
        ' left by an earlier test are cleared here; a Nothing RemoveList makes Start warn until
        ' settings are confirmed.
        main = My.Forms.Form1
        main.Show()
        main.dgPDF.Rows.Clear()
        main.RemoveList = Nothing
        ' The random folder name keeps runs apart, and the "out" subfolder is the target when
        ' saving to a new folder; TearDown removes the whole tree.
        dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(dir, "out"))
    End Sub

    <TearDown>
    Public Sub TearDown()
        Directory.Delete(dir, True)
    End Sub

    ' The paths as the add button puts them into the grid.
    Private Function Grid(ByVal file As String) As String
        ' For example, /tmp/x/in.pdf becomes \tmp\x\in.pdf on Linux, matching what btnAdd stores.
        Return Path.Combine(dir, file).Replace(Path.DirectorySeparatorChar, "\"c)
    End Function

    ' Five pages, 100 to 500 points wide.
    Private Sub MakePdf(ByVal file As String)
        Using fs As New FileStream(Path.Combine(dir, file), FileMode.Create)
            Dim doc As New Document(New Rectangle(100, 200))
            PdfWriter.GetInstance(doc, fs)
            doc.Open()
            For i As Integer = 1 To 5
                doc.SetPageSize(New Rectangle(100 * i, 200))
                doc.NewPage()
                doc.Add(New Paragraph("page " & i))
            Next
            doc.Close()
        End Using
    End Sub

    ''' <summary>
    ''' The widths in page order tell which pages a file still holds.
    ''' </summary>
    Private Function Widths(ByVal reader As PdfReader) As Single()
        Dim list As New List(Of Single)
        For p As Integer = 1 To reader.NumberOfPages
            list.Add(reader.GetPageSize(p).Width)
        Next
        Return list.ToArray()
    End Function

    Private Sub SetPages(ByVal setUp As Action(Of Setting))
        ' The defaults delete pages 2 to 3 and save into "out"; setUp runs after them, so a caller
        ' can override any of them, such as choosing rdoSaveOld.
        Confirm(Sub(d)
                    d.rdo2.Checked = True : d.txt21.Text = "2" : d.txt22.Text = "3"
                    d.rdoSaveNew.Checked = True : d.txtOutPut.Text = Grid("out")
                    setUp(d)
                End Sub)
    End Sub

    <Test>
    Public Sub StartDeletesThePagesInPlace()
        MakePdf("in.pdf")
        main.dgPDF.Rows.Add(Grid("in.pdf"))
        SetPages(Sub(d) d.rdoSaveOld.Checked = True)
        Dim seen = Answered(Sub() main.btnStart.PerformClick())
        ' Only the Done box is expected, so the in-place write raised no error.
        Assert.That(seen, [Is].EqualTo({"Delete Page: Done."}))
        Dim reader As New PdfReader(Path.Combine(dir, "in.pdf"))
        Assert.That(Widths(reader), [Is].EqualTo({100.0F, 400.0F, 500.0F}))
        Assert.That(reader.IsEncrypted(), [Is].False)
    End Sub

    <Test>
    Public Sub StartEncrypts()
        MakePdf("in.pdf")
        main.dgPDF.Rows.Add(Grid("in.pdf"))
        SetPages(Sub(d)
                     d.chkAddPassword.Checked = True : d.chkAllowPrinting.Checked = True
                     d.txtOwnerPassword.Text = "own" : d.txtUserPassword.Text = "usr"
                 End Sub)
        Answered(Sub() main.btnStart.PerformClick())
        Dim result = Path.Combine(dir, "out", "in.pdf")
        ' Without a password the encrypted result cannot be opened.
        Assert.Throws(Of BadPasswordException)(Sub() Widths(New PdfReader(result)))
        Dim reader As New PdfReader(result, Text.Encoding.ASCII.GetBytes("own"))
        Assert.That(reader.IsEncrypted(), [Is].True)
        Assert.That(reader.IsOpenedWithFullPermissions, [Is].True)
        ' Masking with both flags shows that printing, which was checked, is granted and copying,
        ' which was not, is withheld.
        Assert.That(reader.Permissions And (PdfWriter.AllowPrinting Or PdfWriter.AllowCopy), [Is].EqualTo(PdfWriter.AllowPrinting))
        Assert.That(Widths(reader), [Is].EqualTo({100.0F, 400.0F, 500.0F}))
    End Sub

    <Test>
    Public Sub StartWithoutSettingsWarns()
        MakePdf("in.pdf")
        ' A save-as path is given directly, but with no confirmed settings Start stops before any
        ' row, so "out" stays empty.
        main.dgPDF.Rows.Add(Grid("in.pdf"), Grid("out\in.pdf"))
        Dim seen = Answered(Sub() main.btnStart.PerformClick())
        Assert.That(seen, [Is].EqualTo({"Warning: Please confirm the settings first."}))
        Assert.That(Directory.GetFiles(Path.Combine(dir, "out")), [Is].Empty)
    End Sub

    <Test>
    Public Sub BadRowIsReportedAndTheNextIsWritten()
        ' A text file with a .pdf name makes PdfReader throw; Start's catch reports the path and
        ' carries on with the next row.
        File.WriteAllText(Path.Combine(dir, "bad.pdf"), "not a pdf")
        MakePdf("in.pdf")
        main.dgPDF.Rows.Add(Grid("bad.pdf"))
        main.dgPDF.Rows.Add(Grid("in.pdf"))
        SetPages(Sub(d)
                 End Sub)
        Dim seen = Answered(Sub() main.btnStart.PerformClick())
        ' The two boxes are the warning for bad.pdf and then Done.
        Assert.That(seen, Has.Count.EqualTo(2))
        Assert.That(seen(0), Does.StartWith("Warning: " & Grid("bad.pdf")))
        Assert.That(Widths(New PdfReader(Path.Combine(dir, "out", "in.pdf"))), [Is].EqualTo({100.0F, 400.0F, 500.0F}))
    End Sub
End Class
