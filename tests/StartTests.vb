' Checks the main form's starting selections once shown; tests run serially because
' Application.OpenForms is shared process-wide.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    <Fact>
    Public Sub MainFormStartsWithMerkerByteweiseAndNoDBNumber()
        ' Disposing the shown form closes it, so later tests do not find it open.
        Using form = Gui.Shown()
            Assert.True(form.TypSingM.Checked)
            Assert.True(form.MultiM.Checked)
            Assert.True(form.Byteweise.Checked)
            Assert.False(form.DBNrSing.Enabled)
            Assert.False(form.DBNrMulti.Enabled)
        End Using
    End Sub
End Class
