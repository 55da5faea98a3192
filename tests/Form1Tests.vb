Imports System.IO
Imports System.Windows.Forms
Imports Xunit

' Each test starts Form1 in a folder of its own, as the program starts from its output folder,
' and clicks its buttons as a user would.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' A holds A1 and A2, A2 holds A2a, and B stands alone, giving three levels.
    ''' </summary>
    Private Const SampleXml As String = "<myRoot><Node name=""A""><Node name=""A1"" /><Node name=""A2""><Node name=""A2a"" /></Node></Node><Node name=""B"" /></myRoot>"
    Private Const SampleOutline As String = "A" & vbLf & "  A1" & vbLf & "  A2" & vbLf & "    A2a" & vbLf & "B" & vbLf
    ''' <summary>
    ''' Expected output of the second GO: a single-quoted declaration, four spaces a level, a space
    ''' before &gt; on nodes with children, and CRLF after each line.
    ''' </summary>
    Private Const SampleText As String = "<?xml version='1.0' encoding='utf-8'?>" & vbCrLf & "<myRoot>" & vbCrLf &
        "    <Node name=""A"" >" & vbCrLf &
        "        <Node name=""A1"" />" & vbCrLf &
        "        <Node name=""A2"" >" & vbCrLf &
        "            <Node name=""A2a"" />" & vbCrLf &
        "        </Node>" & vbCrLf &
        "    </Node>" & vbCrLf &
        "    <Node name=""B"" />" & vbCrLf & "</myRoot>" & vbCrLf

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own empty folder.
    ''' </summary>
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
    Private ReadOnly Window As Form1

    Public Sub New()
        Directory.CreateDirectory(Folder)
        ' Relative file names here, and the bare names the form should show, resolve against this
        ' folder.
        Directory.SetCurrentDirectory(Folder)
        File.WriteAllText("Sample.xml", SampleXml)
        Window = New Form1
        ' PerformClick does nothing unless the button can be selected, which needs the form shown.
        Window.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Window.Dispose()
        Directory.Delete(Folder, True)
    End Sub

    Private Function Find(ByVal Name As String) As Control
        ' Searches nested controls too; a name matching none makes (0) throw.
        Return Window.Controls.Find(Name, True)(0)
    End Function

    Private Sub Click(ByVal ParamArray Names() As String)
        For Each Name As String In Names
            ' PerformClick runs the handler before returning; a disabled button is skipped
            ' silently.
            CType(Find(Name), Button).PerformClick()
        Next
    End Sub

    ' The names that a grid shows, two spaces a level; a row whose children are hidden is marked.
    Private Function Outline(ByVal GridName As String) As String
        Dim Text As New System.Text.StringBuilder
        AddOutline(CType(Find(GridName), TreeView).Nodes, "", Text)
        Return Text.ToString
    End Function

    Private Sub AddOutline(ByVal Nodes As TreeNodeCollection, ByVal Indent As String, ByVal Text As System.Text.StringBuilder)
        For Each Node As TreeNode In Nodes
            ' Node text joins the row's values with " | ", so the first part is the first column's
            ' value.
            Text.Append(Indent & Node.Text.Split("|"c)(0).Trim())
            ' No expected outline has this mark, so the tests require every parent row to be
            ' expanded.
            If Node.Nodes.Count > 0 AndAlso Not Node.IsExpanded Then Text.Append(" (collapsed)")
            Text.Append(vbLf)
            ' A2a, two levels down, gets four spaces.
            AddOutline(Node.Nodes, Indent & "  ", Text)
        Next
    End Sub

    ' Which of the five buttons are enabled, as "1" to "5", and which "Done" labels show.
    Private Function State() As String
        Dim Enabled As String = ""
        For Each Number As String In {"1", "2", "3", "4", "5"}
            ' For example, Button2 and Button5 enabled with only label_done1 visible gives
            ' "enabled 25, done 1".
            If Find("Button" & Number).Enabled Then Enabled &= Number
        Next
        Dim Done As String = ""
        For Each Number As String In {"1", "2", "3", "4"}
            If Find("label_done" & Number).Visible Then Done &= Number
        Next
        Return "enabled " & Enabled & ", done " & Done
    End Function

    ' Clicks #4 GO and answers the box that it asks with the button that a user would press.
    Private Sub SaveAnswering(ByVal Answer As String)
        Dim Asked As Boolean = False
        ' Click below must not return before the box closes, which needs a modal box; this
        ' UI-thread timer still ticks meanwhile and answers it.
        Dim Answerer As New Timer With {.Interval = 200}
        AddHandler Answerer.Tick,
            Sub()
                For Each Box As Form In Application.OpenForms
                    If Box IsNot Window Then
                        ' Stopped first so that a later tick cannot answer twice.
                        Answerer.Stop()
                        Asked = True
                        ' Removing & drops access-key marks, so &No matches No.
                        Box.Controls.OfType(Of Button).First(Function(Item) Item.Text.Replace("&", "") = Answer).PerformClick()
                        Exit For
                    End If
                Next
            End Sub
        Answerer.Start()
        Click("Button4")
        ' Stops the timer if no box opened; Asked then fails the test.
        Answerer.Dispose()
        Assert.True(Asked)
    End Sub

    <Fact>
    Public Sub OpeningShowsFilesAndOnlyFirstStep()
        Assert.Equal("Sample.xml", Find("label_XmlInDPFE").Text)
        Assert.Equal("SampleNew.xml", Find("label_XmlOutDPFE").Text)
        ' At start only Button1 and Button5 are enabled, and no step is done.
        Assert.Equal("enabled 15, done ", State())
    End Sub

    <Fact>
    Public Sub FirstGoShowsInFileNodesUnderTheirParents()
        Click("Button1")
        Assert.Equal(SampleOutline, Outline("UltraGrid1"))
        Assert.Equal("enabled 25, done 1", State())
    End Sub

    <Fact>
    Public Sub SecondGoWritesGridAsXmlInBothBoxes()
        Click("Button1", "Button2")
        Assert.Equal(SampleText, Find("TextBox1").Text)
        Assert.Equal(SampleText, Find("TextBox2").Text)
        Assert.Equal("enabled 35, done 12", State())
    End Sub

    <Fact>
    Public Sub ThirdGoShowsEditedTextInLowerGrid()
        Click("Button1", "Button2")
        ' B1 goes into the text only, so just the lower grid shows it.
        Find("TextBox2").Text = SampleText.Replace("<Node name=""B"" />", "<Node name=""B"" ><Node name=""B1"" /></Node>")
        Click("Button3")
        Assert.Equal(SampleOutline & "  B1" & vbLf, Outline("UltraGrid2"))
        Assert.Equal(SampleOutline, Outline("UltraGrid1"))
        Assert.Equal("enabled 45, done 123", State())
    End Sub

    <Fact>
    Public Sub FourthGoSavesEditedTextAndNoKeepsAll()
        Click("Button1", "Button2")
        ' Only the name B has that letter in SampleText, so just B becomes C.
        Find("TextBox2").Text = SampleText.Replace("B", "C")
        Click("Button3")
        ' No saves the file yet keeps both boxes and grids, leaving only Button5 enabled.
        SaveAnswering("No")
        Assert.Equal(SampleText.Replace("B", "C"), File.ReadAllText("SampleNew.xml"))
        Assert.Equal(SampleText, Find("TextBox1").Text)
        Assert.Equal(SampleOutline.Replace("B", "C"), Outline("UltraGrid2"))
        Assert.Equal("enabled 5, done 1234", State())
    End Sub

    <Fact>
    Public Sub ResetAndYesStartOverAndTheNextRunWritesTheTextOnce()
        Click("Button1", "Button2", "Button3")
        SaveAnswering("Yes")
        AssertStartedOver()
        Click("Button1", "Button2", "Button3", "Button5")
        AssertStartedOver()
        Click("Button1", "Button2")
        ' TextBox1 holds the text once, so a new run does not add to earlier runs' output.
        Assert.Equal(SampleText, Find("TextBox1").Text)
    End Sub

    Private Sub AssertStartedOver()
        Assert.Equal("", Outline("UltraGrid1") & Outline("UltraGrid2"))
        Assert.Equal("", Find("TextBox1").Text & Find("TextBox2").Text)
        Assert.Equal("enabled 15, done ", State())
    End Sub

    <Fact>
    Public Sub NamesWithMarkupCharactersGoOutEscapedAndComeBackWhole()
        Dim Name As String = "a & <b> ""c"" 'd'"
        File.WriteAllText("Sample.xml", "<myRoot><Node name=""a &amp; &lt;b&gt; &quot;c&quot; 'd'""><Node name=""a &amp; &lt;b&gt; &quot;c&quot; 'd'"" /></Node></myRoot>")
        Click("Button1", "Button2")
        ' Apostrophes, plain in the input, come out as &apos;.
        Assert.Contains("<Node name=""a &amp; &lt;b&gt; &quot;c&quot; &apos;d&apos;"" />", Find("TextBox2").Text)
        Click("Button3")
        Assert.Equal(Name & vbLf & "  " & Name & vbLf, Outline("UltraGrid1"))
        Assert.Equal(Name & vbLf & "  " & Name & vbLf, Outline("UltraGrid2"))
    End Sub

    <Fact>
    Public Sub InFileWithNoNodeGivesEmptyGridAndBareRoot()
        File.WriteAllText("Sample.xml", "<myRoot />")
        Click("Button1")
        Assert.Equal("", Outline("UltraGrid1"))
        Click("Button2")
        ' Even with no nodes, the root's start and end tags come on lines of their own.
        Assert.Equal("<?xml version='1.0' encoding='utf-8'?>" & vbCrLf & "<myRoot>" & vbCrLf & "</myRoot>" & vbCrLf, Find("TextBox1").Text)
    End Sub

End Class
