Imports System.IO
Imports System.Xml

''' <summary>
''' Step 01 of Form1_Load: points Form1.settingsxml at settings.xml in the folder Form1_Load has
''' just made, and writes that file with its defaults when it is missing. An existing file is kept.
''' </summary>
Module B01_Create
    Public Sub CreateSettings()
        Form1.settingsxml = Path.GetFullPath(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\" & Form1.CompanyFolder & "\" & Form1.AppFolder & "\settings.xml")
        If Not File.Exists(Form1.settingsxml) Then
            ' set003 "0" is the Desktop and set004 "3" is png; every other setting is off.
            Dim xmlDoc As XmlDocument = New XmlDocument
            xmlDoc.XmlResolver = Nothing
            xmlDoc.LoadXml("<Data><WinLeft>100</WinLeft><WinTop>100</WinTop><WinWidth>800</WinWidth><WinHeight>500</WinHeight>" & _
                           "<set001>0</set001><set002>0</set002><set003>0</set003><set004>3</set004><set005>0</set005><set006>0</set006></Data>")
            xmlDoc.Save(Form1.settingsxml)
        End If
    End Sub
End Module
