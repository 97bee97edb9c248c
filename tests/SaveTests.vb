Imports Swift_Resume_Creator
Imports Xunit

Public Class SaveTests
    <Fact>
    Public Sub SaveWritesFilledSectionsUnderHeadings()
        ' Setting filename beforehand skips the InputBox prompt, so the click saves without user
        ' input.
        GlobalVariables.filename = "save-test.txt"
        Dim form As New MainForm()
        form.Show()
        form.Controls("Name").Text = "Ann Lee"
        form.Controls("Skills").Text = "Welding"
        ' Controls(0) is the Save button because the constructor adds it before any label or box.
        CType(form.Controls(0), System.Windows.Forms.Button).PerformClick()
        Dim path As String = GlobalVariables.directory & GlobalVariables.filename
        Dim text As String = IO.File.ReadAllText(path)
        IO.File.Delete(path)
        Assert.StartsWith("Ann Lee", text)
        Assert.Contains("Skills" & vbCrLf & "Welding", text)
        ' Awards was left empty, so neither its heading nor any text should appear.
        Assert.DoesNotContain("Awards", text)
        Assert.Equal("Welding", GlobalVariables.skills)
        Assert.Equal(text, GlobalVariables.theresume)
    End Sub
End Class
