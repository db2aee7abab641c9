''' <summary>Which program, section and configuration a set of process buttons belongs to.</summary>
Public Class CLS_ButtonInfo

    Public Property ProgramName As String
    Public Property ProgramSectionName As String
    Public Property IdConfiguracion As Integer

    Public Enum eProgramName
        Calendarios
    End Enum

    Public Enum eSectionProgramName
        Panel
    End Enum

End Class
