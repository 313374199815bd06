''' <summary>
''' Asks for the registration code. Form1 sets tLicense, shows the dialog and compares the text of
''' TextBoxCode with the expected code once ButtonOK has closed it; the dialog shows neither.
''' </summary>
Public Class FormLicense
    Public tLicense As String
End Class
