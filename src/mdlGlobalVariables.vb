''' <summary>
''' Holds three program-wide shared String fields, each Nothing until assigned.
''' </summary>
Module mdlglobalvariables
        Public AuthenticationCredentials As String
        Public UserFullname As String
        Public ReportHeader As String
End Module
