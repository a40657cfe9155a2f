' Runs a blog outline form. On load it reads the title, company name and advert settings from a
' Resources.resx file, extracts an embedded example text file into the shared program data folder,
' shows and positions up to three advert pictures, and then restores the five text fields from
' saved settings. Generate joins each label and its field into one script and shows it in a
' preview form. Closing the form saves the fields before calling KillApp. The advert click
' handlers use links that Form1_Load reads, so those links stay Nothing when the RESX file is
' absent.
Imports System.Reflection
Imports System.IO

Public Class Form1

    Private blnZalnezoMachine As Boolean

    ''' <summary>
    ''' The three advert links are filled only in Form1_Load and are passed unchanged to
    ''' Process.Start by the matching picture click handlers.
    ''' </summary>
    Private strGLOBAL_BottomAdLink As String
    Private strGLOBAL_LeftAdLink As String
    Private strGLOBAL_RightAdLink As String
    ''' <summary>
    ''' Read from the RESX file on load and handed to the About form.
    ''' </summary>
    Private strCompanyName As String


    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' STEP #1 create the program data folder
        strProgramDataFolder = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\Blog Assistant"
        If Directory.Exists(strProgramDataFolder) = False Then
            Directory.CreateDirectory(strProgramDataFolder)
        End If

        ' STEP #2 Check if I am the developer's machine or not
        blnZalnezoMachine = Directory.Exists("C:\Users\devuser\Documents\Visual Studio 2017\Projects\SampleProject")

        ' STEP #3 Get data from RESX file
        Dim strTitle As String
        Dim blnInsertBottomAd As Boolean, blnInsertLeftAd As Boolean, blnInsertRightAd As Boolean
        Dim myRESXresourceSet As System.Resources.ResXResourceSet = Nothing
        ' The relative name is resolved against the process's current working directory, not the
        ' executable's folder.
        If System.IO.File.Exists("resources.resx") = True Then
            myRESXresourceSet = New System.Resources.ResXResourceSet("Resources.resx")
            strTitle = myRESXresourceSet.GetString("txtName")
            strCompanyName = myRESXresourceSet.GetString("txtCompanyName")
            ' Insert Ads
            blnInsertBottomAd = myRESXresourceSet.GetObject("chkInsertBottomAd")
            strGLOBAL_BottomAdLink = myRESXresourceSet.GetString("txtAdLink728x90")
            blnInsertLeftAd = myRESXresourceSet.GetObject("chkInsertLeftAd")
            blnInsertRightAd = myRESXresourceSet.GetObject("chkInsertRightAd")
            strGLOBAL_LeftAdLink = myRESXresourceSet.GetString("txtAdLink160x600_LEFT")
            strGLOBAL_RightAdLink = myRESXresourceSet.GetString("txtAdLink160x600_RIGHT")
            ' APPLY DATA
            Me.Text = strTitle

            ' create example
            If System.IO.File.Exists(strProgramDataFolder & "\Example.txt") = True Then
                ' A failed delete is ignored because the extraction below opens the file with
                ' FileMode.Create, which truncates any existing copy anyway.
                Try
                    System.IO.File.Delete(strProgramDataFolder & "\Example.txt")
                Catch
                End Try
            End If
            ' The manifest name is the root namespace followed by the file name, so the example is
            ' rewritten from the assembly on every start.
            ExtractFileFromResource("Blog_Assistant.Example.txt", strProgramDataFolder & "\Example.txt")
        Else
            MsgBox("Required RESX file is missing. The software will close.", MsgBoxStyle.OkOnly, "Error")
            KillApp()
        End If

        ' STEP #4 Display only adverts that have been set of the example
        If blnInsertBottomAd = True Then
            picBottomAd.Visible = True
            ' The second argument makes the key lookup case-insensitive.
            picBottomAd.Image = myRESXresourceSet.GetObject("bottom_png", True)
        Else
            picBottomAd.Visible = False
        End If
        If blnInsertLeftAd = True Then
            picLeftAd.Visible = True
            picLeftAd.Image = myRESXresourceSet.GetObject("left_png", True)
        Else
            picLeftAd.Visible = False
        End If
        If blnInsertRightAd = True Then
            picRightAd.Visible = True
            picRightAd.Image = myRESXresourceSet.GetObject("right_png", True)
        Else
            picRightAd.Visible = False
        End If

        ' STEP #5 - Resizing
        If blnInsertLeftAd = False And blnInsertRightAd = False And blnInsertBottomAd = False Then
            pnlMain.Top = 30
            pnlMain.Left = 0
            Me.Width = pnlMain.Width
            Me.Height = pnlMain.Height + 75
        ElseIf blnInsertLeftAd = False And blnInsertRightAd = False And blnInsertBottomAd = True Then
            'picBottomAd.Top is fixed.
            pnlMain.Left = 0
            picBottomAd.Left = 10
            Me.Width = picBottomAd.Width + 35
        ElseIf blnInsertLeftAd = True And blnInsertRightAd = False And blnInsertBottomAd = True Then
            ' With left and bottom adverts only, cutting the width at the right picture's left
            ' edge leaves the hidden right picture outside the form.
            Me.Width = picRightAd.Left + 15
            'picLeftAd is fixed
        ElseIf blnInsertLeftAd = True And blnInsertRightAd = False And blnInsertBottomAd = False Then
            pnlMain.Top = 50
            Me.Width = picRightAd.Left
            Me.Height = picLeftAd.Top + picLeftAd.Height + 50
        ElseIf blnInsertLeftAd = False And blnInsertRightAd = True And blnInsertBottomAd = False Then
            pnlMain.Top = 50
            pnlMain.Left = 0
            ' For example, a 600-pixel panel and a 160-pixel right advert place the advert at 615
            ' and make the form 600+15+160+15+10 = 800 pixels wide.
            picRightAd.Left = pnlMain.Left + pnlMain.Width + 15
            Me.Width = pnlMain.Width + 15 + picRightAd.Width + 15 + 10
            Me.Height = picLeftAd.Top + picLeftAd.Height + 50
        ElseIf blnInsertLeftAd = False And blnInsertRightAd = True And blnInsertBottomAd = True Then
            pnlMain.Left = 10
            picRightAd.Left = pnlMain.Left + pnlMain.Width + 10
            picBottomAd.Left = 10
            Me.Width = picBottomAd.Width + 15 + picRightAd.Width + 15 + 15
        ElseIf blnInsertLeftAd = True And blnInsertRightAd = True And blnInsertBottomAd = False Then
            ' With left and right adverts but no bottom one, only the panel moves down. With all
            ' three adverts, the designer layout is kept unchanged.
            pnlMain.Top = 50

        Else
            ' blnInsertLeftAd = True And blnInsertRightAd = True And blnInsertBottomAd = True
        End If


        ' STEP #6 - Restore settings
        RestoreSettings()
    End Sub

    Private Sub SaveSettings()
        ' SaveSetting writes under the current user's VB and VBA Program Settings registry key, in
        ' Blog Assistant\Settings, one value per field.
        SaveSetting("Blog Assistant", "Settings", "Title", txtTitle.Text)
        SaveSetting("Blog Assistant", "Settings", "Introduction", txtIntroduction.Text)
        SaveSetting("Blog Assistant", "Settings", "Subheadings", txtSubheadings.Text)
        SaveSetting("Blog Assistant", "Settings", "Conclusion", txtConclusion.Text)
        SaveSetting("Blog Assistant", "Settings", "CallToAction", txtCallToAction.Text)
    End Sub

    Private Sub RestoreSettings()
        ' A key that was never saved returns the empty default, so the first run starts with blank
        ' fields.
        txtTitle.Text = GetSetting("Blog Assistant", "Settings", "Title", "")
        txtIntroduction.Text = GetSetting("Blog Assistant", "Settings", "Introduction", "")
        txtSubheadings.Text = GetSetting("Blog Assistant", "Settings", "Subheadings", "")
        txtConclusion.Text = GetSetting("Blog Assistant", "Settings", "Conclusion", "")
        txtCallToAction.Text = GetSetting("Blog Assistant", "Settings", "CallToAction", "")
    End Sub

    Private Sub btnGenerate_Click(sender As Object, e As EventArgs) Handles btnGenerate.Click

        Dim frm As New frmDisplayPreview
        ' Colons are stripped from each label, so "Title:" becomes the heading "Title". Each
        ' heading and each trimmed field are separated by blank lines.
        frm.txtScript.Text = Replace(lblTitle.Text, ":", "") & vbNewLine & vbNewLine &
            txtTitle.Text.Trim & vbNewLine & vbNewLine &
            Replace(lblIntroduction.Text, ":", "") & vbNewLine & vbNewLine &
            txtIntroduction.Text.Trim & vbNewLine & vbNewLine &
            Replace(lblSubheadings.Text, ":", "") & vbNewLine & vbNewLine &
            txtSubheadings.Text.Trim & vbNewLine & vbNewLine &
            Replace(lblConclusion.Text, ":", "") & vbNewLine & vbNewLine &
            txtConclusion.Text.Trim & vbNewLine & vbNewLine &
            Replace(lblCallToAction.Text, ":", "") & vbNewLine & vbNewLine &
            txtCallToAction.Text.Trim

        ' An empty field leaves four line breaks in a row between its heading and the next
        ' heading. This single pass collapses them to two, so the gap looks like any other.
        frm.txtScript.Text = Replace(frm.txtScript.Text, vbNewLine & vbNewLine & vbNewLine & vbNewLine, vbNewLine & vbNewLine)
        frm.Show()

    End Sub

    ''' <summary>
    ''' Counts non-overlapping matches without regard to case by lower-casing both strings. For
    ''' example, "Aaaa" searched for "aa" returns 2.
    ''' </summary>
    Public Function GetStringOccurences(sInputStr As String, sSrchString As String) As Integer
        Dim nIndex As Integer, nCount As Integer

        Do
            ' Search the next occurrence of the search string
            nIndex = LCase(sInputStr).IndexOf(LCase(sSrchString), nIndex)
            If nIndex <> -1 Then
                nCount += 1
                ' If we found a match, proceed searching after it
                nIndex = nIndex + sSrchString.Length
            End If
        Loop Until nIndex = -1

        ' Return the count
        Return nCount
    End Function

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The fields are saved before KillApp so that the current text is stored in the registry
        ' first.
        SaveSettings()
        KillApp()
    End Sub

    Private Sub PicLeftAd_Click(sender As Object, e As EventArgs) Handles picLeftAd.Click
        ' The link is passed to the shell, which opens it with its default handler.
        Process.Start(strGLOBAL_LeftAdLink)
    End Sub

    Private Sub PicBottomAd_Click(sender As Object, e As EventArgs) Handles picBottomAd.Click
        Process.Start(strGLOBAL_BottomAdLink)
    End Sub

    Private Sub PicRightAd_Click(sender As Object, e As EventArgs) Handles picRightAd.Click
        Process.Start(strGLOBAL_RightAdLink)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        Dim frm As New frmAbout
        ' Both values must be set before ShowDialog so the About form can display them.
        frm.strCompanyName = strCompanyName
        frm.strSoftwareName = Me.Text
        frm.ShowDialog()
    End Sub

    Public Sub ExtractFileFromResource(ByVal resourceName As String, ByVal strDestinationFilename As String)

        ' GetManifestResourceStream returns Nothing for an unknown name, so CopyTo then fails with
        ' an exception.
        Using stream As Stream = System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(resourceName)
            ' FileMode.Create creates the file or truncates an existing one before the copy.
            Using fileStream As New System.IO.FileStream(strDestinationFilename, System.IO.FileMode.Create, System.IO.FileAccess.Write)
                stream.CopyTo(fileStream)
            End Using
        End Using
    End Sub

    Private Sub ExampleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExampleToolStripMenuItem.Click
        ' Opens the extracted example with the program the shell associates with .txt files.
        Process.Start(strProgramDataFolder & "\Example.txt")
    End Sub
End Class
