''' <summary>
''' Holds program-wide state as public module members that any code in the project can read and
''' change without qualification. It consists of a save directory, a file name, a resume string, a
''' set of text fields, and one Integer for each of those text fields.
''' </summary>
Module GlobalVariables
    ''' <summary>
    ''' The path ends with a backslash, so a file name can be added to it with plain concatenation.
    ''' </summary>
    Public directory As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\Swift\"
    ''' <summary>
    ''' Starts as the literal "not yet" rather than an empty string.
    ''' </summary>
    Public filename As String = "not yet"
    Public theresume As String

    'text fields
    Public awards As String
    Public education As String
    Public employment As String
    Public experience As String
    Public yourname As String
    Public objective As String
    Public references As String
    Public skills As String
    Public summary As String
    Public volunteering As String
    Public address As String
    Public city As String
    Public phone As String

    ''' <summary>
    ''' Each counter matches, by name, one text field above and starts at zero.
    ''' </summary>
    Public awardsnum As Integer = 0
    Public educationnum As Integer = 0
    Public employmentnum As Integer = 0
    Public experiencenum As Integer = 0
    Public yournamenum As Integer = 0
    Public objectivenum As Integer = 0
    Public referencesnum As Integer = 0
    Public skillsnum As Integer = 0
    Public summarynum As Integer = 0
    Public volunteeringnum As Integer = 0
    Public addressnum As Integer = 0
    Public citynum As Integer = 0
    Public phonenum As Integer = 0
End Module
