Module ModMain

#Region "Start"
    Public Sub Main(ByVal args() As String)
        Application.Run(New FrmNotebook(If(args.Length > 0, args(0), "")))
    End Sub
#End Region

#Region "File Names"
    ''' <summary>
    ''' The notes file of a work: its name with the extension appended.
    ''' </summary>
    Public Function translateToFilename(ByVal work As String, ByVal extension As String) As String
        Return work & extension
    End Function
#End Region

End Module
