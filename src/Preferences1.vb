Imports System.IO
Imports System.Xml

''' <summary>
''' Help > Preferences: shows set001 to set006 as the settings file holds them. Save writes them
''' back into the nodes ReadSettings reads, puts them in force at once and closes; Cancel closes
''' without saving.
''' </summary>
Public Class Preferences1

    Private Sub Preferences1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TopMost = True
        Dim xmlDoc As XmlDocument = New XmlDocument
        xmlDoc.XmlResolver = Nothing
        xmlDoc.Load(Form1.settingsxml)
        CheckBoxP1.Checked = (xmlDoc.SelectSingleNode("Data/set001").InnerText = "1")
        FolderBoxP2.Text = xmlDoc.SelectSingleNode("Data/set002").InnerText
        FolderBoxP3.Text = xmlDoc.SelectSingleNode("Data/set003").InnerText
        Dim format As String = xmlDoc.SelectSingleNode("Data/set004").InnerText
        RadioButtonP1.Checked = (format = "1")
        RadioButtonP2.Checked = (format = "2")
        RadioButtonP3.Checked = (format = "3")
        RadioButtonP4.Checked = (format = "4")
        CheckBoxP5.Checked = (xmlDoc.SelectSingleNode("Data/set005").InnerText = "1")
        CheckBoxP6.Checked = (xmlDoc.SelectSingleNode("Data/set006").InnerText = "1")
    End Sub

    Private Sub BrowseButtonP2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseButtonP2.Click, BrowseButtonP3.Click
        Dim box As TextBox = If(sender Is BrowseButtonP2, FolderBoxP2, FolderBoxP3)
        Dim fbd As New FolderBrowserDialog
        If Directory.Exists(box.Text) Then fbd.SelectedPath = box.Text
        If fbd.ShowDialog() = Windows.Forms.DialogResult.OK Then box.Text = fbd.SelectedPath
    End Sub

    Private Sub SaveButtonP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButtonP.Click
        Try
            Dim xmlDoc As XmlDocument = New XmlDocument
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(Form1.settingsxml)
            xmlDoc.SelectSingleNode("Data/set001").InnerText = If(CheckBoxP1.Checked, "1", "0")
            xmlDoc.SelectSingleNode("Data/set002").InnerText = FolderBoxP2.Text
            xmlDoc.SelectSingleNode("Data/set003").InnerText = FolderBoxP3.Text
            ' With no format chosen, set004 keeps what the file held.
            Dim xmlFormat As XmlNode = xmlDoc.SelectSingleNode("Data/set004")
            If RadioButtonP1.Checked Then xmlFormat.InnerText = "1"
            If RadioButtonP2.Checked Then xmlFormat.InnerText = "2"
            If RadioButtonP3.Checked Then xmlFormat.InnerText = "3"
            If RadioButtonP4.Checked Then xmlFormat.InnerText = "4"
            xmlDoc.SelectSingleNode("Data/set005").InnerText = If(CheckBoxP5.Checked, "1", "0")
            xmlDoc.SelectSingleNode("Data/set006").InnerText = If(CheckBoxP6.Checked, "1", "0")
            xmlDoc.Save(Form1.settingsxml)

            ' In force at once, with the Desktop standing for an empty or "0" export folder as in
            ' Form1_Load.
            ReadSettings()
            If set003 = "" Or set003 = "0" Then set003 = Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop)
            Me.Close()
        Catch ex As Exception
            MsgBox("An error has occurred writing application's file")
        End Try
    End Sub

    Private Sub CancelButtonP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButtonP.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reports back to Form1 as Form2 and Form3 do, so the next opening comes up here.
    ''' </summary>
    Private Sub Preferences1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Form1.FormPBox1.Text = "0"
        Form1.FormPLBox1.Text = Me.Left
        Form1.FormPTBox1.Text = Me.Top
    End Sub

End Class
