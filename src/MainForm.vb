''' <summary>
''' Builds a scrolling form with a labelled multiline box per heading; Save copies every box into
''' shared variables, assembles a plain-text resume and writes it to disk. The contact lines always
''' open the text, and each later section appears under its heading only when its box is not empty.
''' The file name is asked for only while filename holds "not yet", and is then reused.
''' </summary>
Public Class MainForm
    Inherits Form

    Private ReadOnly headings() As String = {"Name", "Address", "City", "Phone", "Objective", "Summary", "Experience",
        "Employment", "Education", "Skills", "Awards", "Volunteering", "References"}
    Private ReadOnly boxes As New List(Of TextBox)
    Private WithEvents SaveButton As New Button With {.Text = "Save", .Location = New Point(10, 10)}

    Public Sub New()
        Text = "Swift Resume Creator"
        Size = New Size(480, 600)
        AutoScroll = True
        Controls.Add(SaveButton)
        For i = 0 To headings.Length - 1
            Controls.Add(New Label With {.Text = headings(i), .Location = New Point(10, 45 + i * 70)})
            boxes.Add(New TextBox With {.Name = headings(i), .Multiline = True, .ScrollBars = ScrollBars.Vertical,
                .Location = New Point(120, 45 + i * 70), .Size = New Size(320, 60)})
            Controls.Add(boxes(i))
        Next
    End Sub

    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        yourname = boxes(0).Text : address = boxes(1).Text : city = boxes(2).Text : phone = boxes(3).Text
        objective = boxes(4).Text : summary = boxes(5).Text : experience = boxes(6).Text
        employment = boxes(7).Text : education = boxes(8).Text : skills = boxes(9).Text
        awards = boxes(10).Text : volunteering = boxes(11).Text : references = boxes(12).Text

        Dim sections() As String = {objective, summary, experience, employment, education, skills, awards, volunteering, references}
        theresume = String.Join(vbCrLf, yourname, address, city, phone) & vbCrLf
        For i = 0 To sections.Length - 1
            ' Sections start at Objective, so index i pairs with headings(i + 4); for example, i =
            ' 5 (Skills) uses headings(9).
            If sections(i) <> "" Then theresume &= vbCrLf & headings(i + 4) & vbCrLf & sections(i) & vbCrLf
        Next

        If filename = "not yet" Then
            Dim answer As String = InputBox("File name:", Text)
            ' A cancelled or empty prompt stops before anything is written and leaves filename as
            ' "not yet", so the next save asks again.
            If answer = "" Then Return
            filename = answer
        End If
        My.Computer.FileSystem.CreateDirectory(directory)
        ' Passing False overwrites any earlier file.
        My.Computer.FileSystem.WriteAllText(directory & filename, theresume, False)
        Text = "Swift Resume Creator - " & directory & filename
    End Sub
End Class
