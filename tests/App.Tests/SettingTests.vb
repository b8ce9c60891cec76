''' <summary>
''' These tests check what the Setting dialog writes into the shared Form1 when OK is pressed: the
''' page list from each of the three page modes, the save-as column and folder, and the encryption
''' fields. Each case goes through Confirm, which opens a fresh dialog, lets the test set its
''' controls and returns the message box texts.
''' </summary>
Public Class SettingTests
    Private main As Form1

    <SetUp>
    Public Sub SetUp()
        main = My.Forms.Form1
        main.dgPDF.Rows.Clear()
        main.RemoveList = Nothing
    End Sub

    <Test>
    Public Sub PagesToDelete()
        Confirm(Sub(d) d.txt1.Text = "4")
        Assert.That(main.RemoveList, [Is].EqualTo({4}))
        Confirm(Sub(d)
                    ' The range is inclusive, so 3 to 5 expands to 3, 4 and 5.
                    d.rdo2.Checked = True : d.txt21.Text = "3" : d.txt22.Text = "5"
                End Sub)
        Assert.That(main.RemoveList, [Is].EqualTo({3, 4, 5}))
        Confirm(Sub(d)
                    ' Empty, non-numeric and negative entries are dropped, leaving 2 and 5 in
                    ' their order.
                    d.rdo3.Checked = True : d.txt3.Text = ",2,x,-1,5,"
                End Sub)
        Assert.That(main.RemoveList, [Is].EqualTo({2, 5}))
    End Sub

    <Test>
    Public Sub PageWarningsKeepTheList()
        Dim before As New List(Of Integer) From {9}
        main.RemoveList = before
        ' The cases are a non-number, a reversed range, a range from zero and a blank list.
        Dim cases As Action(Of Setting)() = {
            Sub(d) d.txt1.Text = "x",
            Sub(d)
                d.rdo2.Checked = True : d.txt21.Text = "5" : d.txt22.Text = "3"
            End Sub,
            Sub(d)
                d.rdo2.Checked = True : d.txt21.Text = "0" : d.txt22.Text = "3"
            End Sub,
            Sub(d)
                d.rdo3.Checked = True : d.txt3.Text = " "
            End Sub}
        For Each c In cases
            Dim seen = Confirm(c)
            Assert.That(seen, Has.Count.EqualTo(1))
            Assert.That(seen(0), Does.StartWith("Warning: Please enter"))
            ' SameAs checks object identity, so each rejected entry must leave the earlier list in
            ' place rather than build a new one.
            Assert.That(main.RemoveList, [Is].SameAs(before))
        Next
    End Sub

    <Test>
    Public Sub WhereResultsGo()
        main.dgPDF.Rows.Add("\d\a.pdf")
        ' A row without an extension gets ".pdf" appended in its save-as path.
        main.dgPDF.Rows.Add("\d\b")
        Confirm(Sub(d) d.rdoSaveOld.Checked = True)
        Assert.That(main.Set_SaveFolder, [Is].EqualTo(""))
        Assert.That(SaveAs(), [Is].EqualTo({"\d\a.pdf", "\d\b.pdf"}))
        Confirm(Sub(d)
                    d.rdoSaveNew.Checked = True : d.txtOutPut.Text = "\out"
                End Sub)
        ' The folder is stored with a trailing backslash.
        Assert.That(main.Set_SaveFolder, [Is].EqualTo("\out\"))
        Assert.That(SaveAs(), [Is].EqualTo({"\out\a.pdf", "\out\b.pdf"}))
        Confirm(Sub(d)
                    ' Each dialog is new, so saving goes back to the source folder; the trimmed
                    ' name is numbered by row index, as in name-0 and name-1.
                    d.chkFileName.Checked = True : d.txtFileName.Text = " name "
                End Sub)
        Assert.That(main.OutFileName, [Is].EqualTo("name"))
        Assert.That(SaveAs(), [Is].EqualTo({"\d\name-0.pdf", "\d\name-1.pdf"}))

        Dim seen = Confirm(Sub(d) d.rdoSaveNew.Checked = True)
        Assert.That(seen, [Is].EqualTo({"Warning: There is no folder path will be saved."}))
        ' The test expects RemoveList to be {0} after this warning.
        Assert.That(main.RemoveList, [Is].EqualTo({0}))
    End Sub

    Private Function SaveAs() As String()
        Return {main.dgPDF("dgSaveas", 0).Value, main.dgPDF("dgSaveas", 1).Value}
    End Function

    <Test>
    Public Sub Encryption()
        Confirm(Sub(d)
                    d.chkAddPassword.Checked = True
                    d.chkAllowPrinting.Checked = True : d.chkAllowCopy.Checked = True : d.chkAllowAssembly.Checked = True
                    d.txtOwnerPassword.Text = "own" : d.txtUserPassword.Text = "usr"
                End Sub)
        Assert.That(main.AddPassword, [Is].EqualTo("True"))
        ' iPass is the OR of the checked permission flags.
        Assert.That(main.iPass, [Is].EqualTo(PdfWriter.AllowPrinting Or PdfWriter.AllowCopy Or PdfWriter.AllowAssembly))
        Assert.That({main.OwnerPass, main.UserPass}, [Is].EqualTo({"own", "usr"}))
        Confirm(Sub(d) d.chkAddPassword.Checked = False)
        Assert.That(main.AddPassword, [Is].EqualTo(""))
        Assert.That(main.OwnerPass, [Is].Null)
        Assert.That(main.UserPass, [Is].Null)
    End Sub

    <Test>
    Public Sub PageBoxesTakeDigitsOnly()
        Dim dlg As New Setting()
        dlg.Show()
        ' OnKeyPress is protected, so it is called through reflection; it raises the dialog's
        ' KeyPress handlers as typing would.
        Dim onKeyPress = GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance)
        For Each box In {dlg.txt1, dlg.txt21, dlg.txt22}
            For Each key In {"7"c, ControlChars.Back, "."c, "a"c}
                Dim e As New KeyPressEventArgs(key)
                onKeyPress.Invoke(box, {e})
                ' Only the letter is marked handled; a digit, backspace and "." all get through.
                Assert.That(e.Handled, [Is].EqualTo(key = "a"c), box.Name & " " & AscW(key))
            Next
        Next
        dlg.Dispose()
    End Sub
End Class
