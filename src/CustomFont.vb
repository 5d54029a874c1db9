Public Class CustomFont
    ''' <summary>
    ''' The bottom pane's AcadNusx font, asked for by its family name: the font must be installed.
    ''' </summary>
    Public Shared Function GetInstance(ByVal size As Single, ByVal style As FontStyle) As Font
        Return New Font("AcadNusx", size, style)
    End Function
End Class
