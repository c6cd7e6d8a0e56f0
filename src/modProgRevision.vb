''' <summary>
''' Holds one public text block of program information, built once from fixed lines joined with line
''' breaks.
''' </summary>
Module modProgRevision

    ''' <summary>
    ''' Each line but the last ends with two vbCrLf pairs, so a blank line separates entries and
    ''' nothing trails the final entry.
    ''' </summary>
    Public cProgramInfo As String = "" & _
                "Product Name: Solreria IRTD Console" & vbCrLf & vbCrLf & _
                "Copyright © 2019" & vbCrLf & vbCrLf & _
                "Ixsatra Advanced Sensors" & vbCrLf & vbCrLf & _
                "All Rights Reserved" & vbCrLf & vbCrLf & _
                "Software Version: 1.0.0" & vbCrLf & vbCrLf & _
                "Telephone: 555-0100" & vbCrLf & vbCrLf & _
                "Website: www.solreria.example"

End Module
