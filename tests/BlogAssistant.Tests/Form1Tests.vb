''' <summary>
''' Each test shows Form1 from a new folder that holds a resources.resx written here, so that
''' Form1_Load runs as it does when the program starts. No test closes Form1: its FormClosing
''' calls KillApp, which ends the whole process.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' Every call writes a fresh resources.resx into a new random temp folder. A side's checkbox is
    ''' set only when strAds contains that side's name, so "Left Bottom" turns on Left and Bottom
    ''' and "" turns on none. Each side also gets a 16x16 transparent bitmap.
    ''' </summary>
    Private Shared Function ShowForm1(Optional strAds As String = "") As Form1
        Dim strFolder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(strFolder)
        Using writer As New ResXResourceWriter(Path.Combine(strFolder, "resources.resx"))
            writer.AddResource("txtName", "Test Title")
            writer.AddResource("txtCompanyName", "Test Company")
            For Each strSide In {"Bottom", "Left", "Right"}
                writer.AddResource("chkInsert" & strSide & "Ad", strAds.Contains(strSide))
                writer.AddResource(strSide.ToLower() & "_png", New Bitmap(16, 16, Imaging.PixelFormat.Format32bppArgb))
            Next
        End Using
        ' This is set before New Form1 and stays in force for the whole process, so later tests
        ' change it again.
        Environment.CurrentDirectory = strFolder
        Dim frm As New Form1
        frm.Show()
        Return frm
    End Function

    <Fact>
    Public Sub Start_ReadsResxAndExtractsExample()
        ' On the first run the folder is still Nothing, so nothing is deleted. On later runs the
        ' file is removed, so the assertion below proves this load extracted it again.
        If strProgramDataFolder IsNot Nothing Then File.Delete(strProgramDataFolder & "\Example.txt")

        Dim frm = ShowForm1()

        Assert.Equal("Test Title", frm.Text)
        ' strCompanyName is a non-public instance field, so it is read through reflection.
        Assert.Equal("Test Company", GetType(Form1).GetField("strCompanyName", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm))
        Assert.Contains("Call To Action:", File.ReadAllText(strProgramDataFolder & "\Example.txt"))
    End Sub

    ''' <summary>
    ''' The expected width grows with the chosen ads: none gives 728, Bottom gives 763, Right gives
    ''' 928, and Left with Bottom gives 934.
    ''' </summary>
    <Theory>
    <InlineData("", 728)>
    <InlineData("Bottom", 763)>
    <InlineData("Right", 928)>
    <InlineData("Left Bottom", 934)>
    Public Sub Ads_ShowChosenPicturesAndSizeWindow(strAds As String, intWidth As Integer)
        Dim frm = ShowForm1(strAds)

        For Each pic In {frm.picBottomAd, frm.picLeftAd, frm.picRightAd}
            ' "picBottomAd" becomes "BottomAd" after Substring(3) and then "Bottom", which is
            ' matched against strAds.
            Dim blnChosen = strAds.Contains(pic.Name.Substring(3).Replace("Ad", ""))
            Assert.Equal(blnChosen, pic.Visible)
            Assert.Equal(blnChosen, pic.Image IsNot Nothing)
        Next
        Assert.Equal(intWidth, frm.Width)
    End Sub

    <Fact>
    Public Sub Generate_ShowsHeadingsAndTextsWithoutEmptyGaps()
        ' The title's outer spaces must be trimmed. The empty introduction keeps its heading but
        ' adds no empty text block.
        Dim frm = ShowForm1()
        frm.txtTitle.Text = "  My Post  "
        frm.txtIntroduction.Text = ""
        frm.txtSubheadings.Text = "One" & vbNewLine & "Two"
        frm.txtConclusion.Text = "The end"
        frm.txtCallToAction.Text = "Subscribe"

        frm.btnGenerate.PerformClick()

        ' Last picks the newest preview in case earlier tests left one open.
        Dim preview = Application.OpenForms.OfType(Of frmDisplayPreview)().Last()
        Assert.Equal(Join({"Title", "My Post", "Introduction", "Subheadings", "One" & vbNewLine & "Two",
                           "Conclusion", "The end", "Call To Action", "Subscribe"}, vbNewLine & vbNewLine),
                     preview.txtScript.Text)
        preview.Close()
    End Sub

    <Fact>
    Public Sub About_ShowsTheNamesItIsHanded()
        Dim frm = ShowForm1()
        Dim strShown As String = Nothing
        ' PerformClick blocks while the About dialog is modal. This timer still ticks inside the
        ' dialog's message loop, records the labels and closes the dialog so the click returns.
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each dlg In Application.OpenForms.OfType(Of frmAbout)().ToList()
                                        strShown = dlg.lblSoftwareName.Text & "|" & dlg.lblCompanyName.Text
                                        dlg.Close()
                                    Next
                                End Sub
        closer.Start()

        frm.AboutToolStripMenuItem.PerformClick()

        ' The timer is stopped so it cannot close dialogs opened by later tests.
        closer.Stop()
        Assert.Equal("Test Title|Test Company", strShown)
    End Sub

    <Fact>
    Public Sub GetStringOccurences_IgnoresCase()
        ' "Tip", "tip" and "TIP" all count, giving 3.
        Assert.Equal(3, New Form1().GetStringOccurences("Tip: a tip is a TIP.", "tip"))
    End Sub

    <Fact>
    Public Sub Settings_AreRestoredOnNextStart()
        ' The random suffix keeps values saved by earlier runs from making the comparison pass.
        Dim strRun = Path.GetRandomFileName()
        Dim frm = ShowForm1()
        frm.txtTitle.Text = "Title " & strRun
        frm.txtIntroduction.Text = "Line one" & vbNewLine & "Line two " & strRun
        frm.txtSubheadings.Text = "Subheadings " & strRun
        frm.txtConclusion.Text = "Conclusion " & strRun
        frm.txtCallToAction.Text = "Call to action " & strRun

        ' SaveSettings is private and is called directly, because closing Form1 would end the
        ' process.
        GetType(Form1).GetMethod("SaveSettings", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, Nothing)
        Dim frmNext = ShowForm1()

        For Each strName In {"txtTitle", "txtIntroduction", "txtSubheadings", "txtConclusion", "txtCallToAction"}
            ' Controls are found by name inside pnlMain. The two-line introduction checks that
            ' line breaks survive the round trip.
            Assert.Equal(frm.pnlMain.Controls(strName).Text, frmNext.pnlMain.Controls(strName).Text)
        Next
    End Sub
End Class
