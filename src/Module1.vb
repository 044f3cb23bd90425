''' <summary>
''' Values shared by the forms: the working folder, the data file names, the settings record of
''' environ.f15 and the counters and graphics that the drawing code uses.
''' </summary>
Public Module Module1
    Public workdir As String
    Public fx As Formx
    Public FILENAME, FILENAME1, filename2 As String
    Public B2(10) As String
    Public formscalex, formscaley As Single
    Public OOKISA, ookisax, ookisay, ookisa1 As Single
    Public L5, L6, L7 As Single
    Public isu As Integer
    Public a As String
    Public g As Graphics
    Public i1, j1 As Single
    Public J, k As Integer
    Public LL As Integer
    Public C As String
End Module
