Imports System.IO

Public Class Form1
    Private InvalidChars As String
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim containsSpecialcharacters As Boolean

        If TextBox1.Text = "" Then
            MessageBox.Show("Textbox is empty!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        For i As Integer = 1 To Len(TextBox1.Text)
            ' A match means the input holds a rejected character, and a minus counts only as the
            ' first one. InStr is 1-based and returns 0 when the character is not found.
            If InStr(InvalidChars, Mid(TextBox1.Text, i, 1)) > 0 Or (Mid(TextBox1.Text, i, 1) = "-" And i > 1) Then
                containsSpecialcharacters = True
                Exit For
            End If
        Next
        If containsSpecialcharacters = True Then
            MessageBox.Show("Water height contains letters or special characters!" & vbNewLine & _
                            "Only numbers and minus are allowed.", "Error", MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
            Exit Sub
        End If


        ' The resource water_nieuw is read as text and used as a template. Only the word "water"
        ' in it changes, so any other content is written out unchanged.
        Dim oldwaterfileString As String = My.Resources.water_nieuw
        ' Every occurrence of "water" in the template resource becomes the typed text, so the
        ' template may use that word only where the height goes. For example, typing -5 turns each
        ' "water" into "-5".
        Dim newwaterfileString As String = oldwaterfileString.Replace("water", TextBox1.Text)

        ' The game folder is known only from settings.ini, so without that file there is nowhere
        ' to write water.dat.
        If Not File.Exists(My.Application.Info.DirectoryPath & "\settings.ini") Then
            MessageBox.Show("Grand Theft Auto IV not found!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Every line of settings.ini goes into list2. Item 0 is the game folder and item 1 is the
        ' stored height, which is either a number or "default".
        Dim tr2 As TextReader = New StreamReader(My.Application.Info.DirectoryPath & "\settings.ini")
        Dim strLine As String
        Dim lineOfText As String
        Dim list2 As New ArrayList()
        Dim counter As Integer
        While tr2.Peek() <> -1
            strLine = tr2.ReadLine()
            list2.Add(strLine)
            counter += 1
        End While
        tr2.Close()
        ' Indexes 0 and 1 expect the file to hold at least two lines, which is the shape that
        ' Form1_Load, Button2_Click and the directory menu handler all write.
        lineOfText = list2.Item(0)
        Dim garbage As String = list2.Item(1)
        list2.Clear()
        Try
            ' water.dat is written first, so settings and the label keep the old height when it fails.
            System.IO.File.WriteAllText(lineOfText & "\common\data\water.dat", newwaterfileString)
            ' The folder is kept and line two becomes the height exactly as typed. Form1_Load
            ' later shows this value in the label and puts it back in TextBox1.
            System.IO.File.WriteAllText(My.Application.Info.DirectoryPath & "\settings.ini", lineOfText & vbNewLine & TextBox1.Text)
            ' The directory menu handler reads the height back from this label text, so its format
            ' matters.
            ToolStripStatusLabel1.Text = "Water Height: " & TextBox1.Text & " M"
        Catch
            MessageBox.Show("Can't write the file!" & vbNewLine & "Make sure you have permission to perform this action.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' On start this sets the tooltips and the reject list, then either restores the height from
    ''' settings.ini or runs first-time setup. InvalidChars must be set here before Button1_Click
    ''' can check any input.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ToolTip1.SetToolTip(Button1, "Set the water height")
        ToolTip1.SetToolTip(Button2, "Change water height to original")
        ToolTip1.SetToolTip(Button3, "Close program")

        ' The characters to reject. Anything not listed passes, including digits and minus.
        InvalidChars = "abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ!@#$%^&*()~{}[]:|<>?/.,;'\* +=_""`"


        If File.Exists(My.Application.Info.DirectoryPath & "\settings.ini") Then
            Dim tr2 As TextReader = New StreamReader(My.Application.Info.DirectoryPath & "\settings.ini")
            Dim strLine2 As String
            Dim list2 As New ArrayList()
            Dim counter As Integer
            While tr2.Peek() <> -1
                strLine2 = tr2.ReadLine()
                list2.Add(strLine2)
                counter += 1
            End While
            tr2.Close()
            ' A stored "default" only changes the label and leaves TextBox1 empty. Any other
            ' value, such as "-5", shows as "Water Height: -5 M" and fills TextBox1, so pressing
            ' Button1 reapplies it.
            Dim waterHeight As String = list2.Item(1)
            If waterHeight = "default" Then
                ToolStripStatusLabel1.Text = "Water Height: Default"
            Else
                ToolStripStatusLabel1.Text = "Water Height: " & waterHeight & " M"
                TextBox1.Text = waterHeight
            End If
            list2.Clear()
        Else
            ' On first run the splash screen is closed and the form is shown before the welcome
            ' message and folder dialog appear.
            SplashScreen1.Close()
            Me.Show()
            Dim info As DialogResult = MessageBox.Show("Welcome to Grand Theft Auto IV Water Level Editor!" & _
                                            vbNewLine & "This tool is made by WELLAZA." & vbNewLine & "©2009 WELLAZA" & _
                                             vbNewLine & vbNewLine & "Press OK to proceed...", "Welcome!", _
                                             MessageBoxButtons.OK, MessageBoxIcon.Information)
            If info = DialogResult.OK Then
                FolderBrowserDialog1.ShowDialog()
                ' Only a folder containing GTAIV.exe is saved. Otherwise no settings file is
                ' written, and the next start asks again.
                If File.Exists(FolderBrowserDialog1.SelectedPath & "\GTAIV.exe") Then
                    ' A new setup stores "default" as the height because no custom water file has
                    ' been written yet.
                    File.WriteAllText(My.Application.Info.DirectoryPath & "\settings.ini", FolderBrowserDialog1.SelectedPath & vbNewLine & "default")
                Else
                    MessageBox.Show("Grand Theft Auto IV not found!", "Error", _
                                                   MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Restores the original water.dat from the binary resource "water" and then marks the stored
    ''' height as "default". It reads settings.ini the same way Button1_Click does.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Not File.Exists(My.Application.Info.DirectoryPath & "\settings.ini") Then
            MessageBox.Show("Grand Theft Auto IV not found!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim tr2 As TextReader = New StreamReader(My.Application.Info.DirectoryPath & "\settings.ini")
        Dim strLine As String
        Dim lineOfText As String
        Dim lineOfText2 As String
        Dim list2 As New ArrayList()
        Dim counter As Integer
        While tr2.Peek() <> -1
            strLine = tr2.ReadLine()
            list2.Add(strLine)
            counter = counter + 1
        End While
        tr2.Close()
        ' The folder from line one is kept. The old height in lineOfText2 is replaced by "default"
        ' when settings.ini is rewritten below.
        lineOfText = list2.Item(0)
        lineOfText2 = list2.Item(1)
        list2.Clear()
        Try
            ' FileMode.Create replaces any existing water.dat with the embedded bytes.
            Dim waterfile As New FileStream(lineOfText & "\common\data\water.dat", FileMode.Create)
            waterfile.Write(My.Resources.water, 0, My.Resources.water.Length)
            waterfile.Close()
            ' This is reached only when the water file write did not throw, so settings say
            ' "default" only after a restore.
            System.IO.File.WriteAllText(My.Application.Info.DirectoryPath & "\settings.ini", lineOfText & vbNewLine & "default")
            ToolStripStatusLabel1.Text = "Water Height: Default"
        Catch
            MessageBox.Show("Can't write the file!" & vbNewLine & "Make sure you have permission to perform this action.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub StatusStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles StatusStrip1.ItemClicked

    End Sub

    ''' <summary>
    ''' Changes the stored game folder but keeps the current height. The height is read back from
    ''' the status label, not from settings.ini, so this also works when no settings file exists
    ''' yet.
    ''' </summary>
    Private Sub GTAIVDirectoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GTAIVDirectoryToolStripMenuItem.Click
        Dim result As DialogResult = FolderBrowserDialog1.ShowDialog()
        ' Cancel leaves the stored folder and height unchanged.
        If Not result = DialogResult.Cancel Then
            If File.Exists(FolderBrowserDialog1.SelectedPath & "\GTAIV.exe") Then
                Dim labelParts() As String
                Dim waterHeight As String
                ' Splitting on the prefix leaves the height in element 1. For example, "Water
                ' Height: -5 M" gives "" and "-5 M", which becomes "-5" below. "Water Height:
                ' Default" becomes "default".
                labelParts = Split(ToolStripStatusLabel1.Text, "Water Height: ")
                ' "unknown" is mapped to "default" as well, so only a number or "default" is ever
                ' written as line two.
                waterHeight = labelParts(1).Replace(" M", "").Replace("Default", "default").Replace("unknown", "default")
                ' settings.ini is written whether or not it existed before, so this menu can also
                ' stand in for first-time setup.
                File.WriteAllText(My.Application.Info.DirectoryPath & "\settings.ini", FolderBrowserDialog1.SelectedPath & vbNewLine & waterHeight)
            Else
                MessageBox.Show("Grand Theft Auto IV not found!", "Error", _
                                                MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        End If
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' AboutBox1 is opened with Show, which does not block, and this form is then disabled so it
    ''' takes no input while the box is open.
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.Show()
        Me.Enabled = False

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Button3 closes the form the same way the Close menu item does.
        Me.Close()
    End Sub

    Private Sub GoToGtaforumnlToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoToGtaforumnlToolStripMenuItem.Click
        Try
            ' Any failure to open the browser is ignored.
            Process.Start("http://www.gtaforum.nl")
        Catch Ex As Exception
        End Try
    End Sub


End Class
