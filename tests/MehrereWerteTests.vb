''' <summary>
''' Drives the Mehrere Werte part of the form: ranges written from List1 and read back into it,
''' whole DB blocks moved through List2, and entries edited in the Werte Ändern dialog. Fill and
''' Entries put strings into a list and take them out again, and Edit opens the dialog by raising
''' the list's double-click. Every button press goes through Gui.ErrorBoxes, which counts the error
''' boxes that the click brings up.
''' </summary>
Public Class MehrereWerteTests
    Private Shared Sub Fill(list As ListBox, ParamArray values As String())
        list.Items.Clear()
        list.Items.AddRange(values)
    End Sub

    Private Shared Function Entries(list As ListBox) As String()
        Return list.Items.Cast(Of String)().ToArray()
    End Function

    ''' <summary>Double-clicks entry index of list and answers the dialog Werte Ändern with answer.</summary>
    Private Shared Function Edit(list As ListBox, index As Integer, answer As Action(Of Changevaldlg)) As Integer
        list.SelectedIndex = index
        ' ListBox has no public way to raise a double-click, so the protected OnDoubleClick is
        ' found by reflection and invoked inside Gui.Modal, which hands the opened dialog to
        ' answer.
        Dim onDoubleClick = GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Return Gui.Modal(Sub() onDoubleClick.Invoke(list, {EventArgs.Empty}), Sub(dialog) answer(DirectCast(dialog, Changevaldlg)))
    End Function

    <Fact>
    Public Sub RangeWrittenFromTheListReadsBackInDecimalAndHex()
        Using form = Gui.Shown()
            form.MultiA.PerformClick()
            form.AdresseMulti.Text = "100"
            form.AnzahlMulti.Text = "3"
            Fill(form.List1, "1", "2", "300")
            Assert.Equal(0, Gui.ErrorBoxes(AddressOf form.WriteMulti.PerformClick))
            form.List1.Items.Clear()
            Assert.Equal(0, Gui.ErrorBoxes(AddressOf form.ReadMulti.PerformClick))
            ' 300 written as a byte comes back as 44, its low eight bits.
            Assert.Equal({"1", "2", "44"}, Entries(form.List1))

            form.CheckHex2.Checked = True
            form.AnzahlMulti.Text = "2"
            Fill(form.List1, "AB", "0C", "FF")
            Assert.Equal(0, Gui.ErrorBoxes(AddressOf form.WriteMulti.PerformClick))
            form.AnzahlMulti.Text = "3"
            Assert.Equal(0, Gui.ErrorBoxes(AddressOf form.ReadMulti.PerformClick))
            ' With a count of 2, only two entries are written; reading three shows the untouched
            ' third byte, still 44 from the first write, as hex "2C".
            Assert.Equal({"AB", "0C", "2C"}, Entries(form.List1))
        End Using
    End Sub

    <Fact>
    Public Sub BlockWrittenFromTheListReadsBackWithDatenbyteWrittenInMehrereWerte()
        Using form = Gui.Shown()
            form.MultiB.PerformClick()
            form.DBNrMulti.Text = "7"
            form.AdresseMulti.Text = "4"
            form.AnzahlMulti.Text = "2"
            Fill(form.List1, "11", "22")
            Assert.Equal(0, Gui.ErrorBoxes(AddressOf form.WriteMulti.PerformClick))

            form.DBNr.Text = "7"
            Assert.Equal(0, Gui.ErrorBoxes(AddressOf form.ReadDBST.PerformClick))
            Assert.Equal(256, form.List2.Items.Count)
            ' Address 4 of DB 7 lands at index 4 of the 256-entry list, so indexes 3 to 6 read 0,
            ' 11, 22, 0.
            Assert.Equal({"0", "11", "22", "0"}, Entries(form.List2).Skip(3).Take(4).ToArray())

            form.List2.Items(255) = "99"
            form.DBNr.Text = "8"
            ' The whole list, with entry 255 changed, is written to DB 8 and read back from it, so
            ' both the copied bytes and the changed last byte have to appear.
            Assert.Equal(0, Gui.ErrorBoxes(AddressOf form.WriteDBST.PerformClick))
            form.List2.Items.Clear()
            Assert.Equal(0, Gui.ErrorBoxes(AddressOf form.ReadDBST.PerformClick))
            Assert.Equal("22", form.List2.Items(5))
            Assert.Equal("99", form.List2.Items(255))
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClickEditsAnEntryWithOkAndKeepsItWithCancel()
        Using form = Gui.Shown()
            Fill(form.List1, "1", "2", "3")
            Assert.Equal(1, Edit(form.List1, 1, Sub(dialog)
                                                   dialog.NewVal.Text = "42"
                                                   dialog.OK.PerformClick()
                                               End Sub))
            Assert.Equal({"1", "42", "3"}, Entries(form.List1))
            Assert.True(form.Enabled)

            Fill(form.List2, "5", "6")
            Assert.Equal(1, Edit(form.List2, 0, Sub(dialog)
                                                   dialog.NewVal.Text = "77"
                                                   dialog.Cancel.PerformClick()
                                               End Sub))
            ' Cancel leaves the list as it was, even though the dialog's box held a new value.
            Assert.Equal({"5", "6"}, Entries(form.List2))
            Assert.True(form.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub EmptyListCountZeroOrCountPastTheAreaBringsUpTheErrorBoxAndNoEntries()
        Using form = Gui.Shown()
            ' A count of 0 and counts past the end of the area each bring up one error box and
            ' leave List1 empty.
            For Each count In {"0", "1500", "3000"}
                form.AnzahlMulti.Text = count
                Assert.Equal(1, Gui.ErrorBoxes(AddressOf form.ReadMulti.PerformClick))
                Assert.Empty(form.List1.Items)
            Next
            form.DBNr.Text = "1"
            form.List2.Items.Clear()
            ' An empty List2 cannot be written as a block and also brings up one error box.
            Assert.Equal(1, Gui.ErrorBoxes(AddressOf form.WriteDBST.PerformClick))
            Assert.True(form.Enabled)
        End Using
    End Sub
End Class
