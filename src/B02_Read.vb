Imports System.Xml

''' <summary>
''' Step 02 of Form1_Load: the settings as read from Form1.settingsxml. set0a and set0b are the
''' window's Left and Top; set001 to set006 are the preferences (see Preferences1).
''' </summary>
Module B02_Read
    Public set0a, set0b, set001, set002, set003, set004, set005, set006 As String

    Public Sub ReadSettings()
        Dim xmlDoc As XmlDocument = New XmlDocument
        xmlDoc.XmlResolver = Nothing
        xmlDoc.Load(Form1.settingsxml)
        set0a = xmlDoc.SelectSingleNode("Data/WinLeft").InnerText
        set0b = xmlDoc.SelectSingleNode("Data/WinTop").InnerText
        set001 = xmlDoc.SelectSingleNode("Data/set001").InnerText
        set002 = xmlDoc.SelectSingleNode("Data/set002").InnerText
        set003 = xmlDoc.SelectSingleNode("Data/set003").InnerText
        set004 = xmlDoc.SelectSingleNode("Data/set004").InnerText
        set005 = xmlDoc.SelectSingleNode("Data/set005").InnerText
        set006 = xmlDoc.SelectSingleNode("Data/set006").InnerText
    End Sub

    ''' <summary>
    ''' True for a whole number that fits an Integer, as CInt takes it; False for empty text,
    ''' decimals and letters.
    ''' </summary>
    Public Function IsInteger(ByVal text As String) As Boolean
        Dim value As Integer
        Return Integer.TryParse(text, value)
    End Function
End Module
