Imports System.IO
Imports System.Text
Imports System.Xml

Public Class Form1
    Dim sbX As New StringBuilder

    Private bDS As DataSet

    Private Sub Xml2bDS_Build10EmptyDataTablesAndRelations()

        ' The BACK-END DATA-File and 10 Related DataTables that we'll be working FROM and TO.
        bDS = New DataSet

        With bDS.Tables.Add("0")
            .Columns.Add("name", Type.GetType("System.String"))
            .Columns.Add("TopParentIs", Type.GetType("System.String"))
            .Columns.Add("LevelWithinParent", Type.GetType("System.String"))
            .Columns.Add("gkey", Type.GetType("System.String"))
            .Columns.Add("pgkey", Type.GetType("System.String"))
        End With

        With bDS.Tables.Add("1")
            .Columns.Add("name", Type.GetType("System.String"))
            .Columns.Add("TopParentIs", Type.GetType("System.String"))
            .Columns.Add("LevelWithinParent", Type.GetType("System.String"))
            .Columns.Add("gkey", Type.GetType("System.String"))
            .Columns.Add("pgkey", Type.GetType("System.String"))
        End With

        With bDS.Tables.Add("2")
            .Columns.Add("name", Type.GetType("System.String"))
            .Columns.Add("TopParentIs", Type.GetType("System.String"))
            .Columns.Add("LevelWithinParent", Type.GetType("System.String"))
            .Columns.Add("gkey", Type.GetType("System.String"))
            .Columns.Add("pgkey", Type.GetType("System.String"))
        End With

        With bDS.Tables.Add("3")
            .Columns.Add("name", Type.GetType("System.String"))
            .Columns.Add("TopParentIs", Type.GetType("System.String"))
            .Columns.Add("LevelWithinParent", Type.GetType("System.String"))
            .Columns.Add("gkey", Type.GetType("System.String"))
            .Columns.Add("pgkey", Type.GetType("System.String"))
        End With

        With bDS.Tables.Add("4")
            .Columns.Add("name", Type.GetType("System.String"))
            .Columns.Add("TopParentIs", Type.GetType("System.String"))
            .Columns.Add("LevelWithinParent", Type.GetType("System.String"))
            .Columns.Add("gkey", Type.GetType("System.String"))
            .Columns.Add("pgkey", Type.GetType("System.String"))
        End With

        With bDS.Tables.Add("5")
            .Columns.Add("name", Type.GetType("System.String"))
            .Columns.Add("TopParentIs", Type.GetType("System.String"))
            .Columns.Add("LevelWithinParent", Type.GetType("System.String"))
            .Columns.Add("gkey", Type.GetType("System.String"))
            .Columns.Add("pgkey", Type.GetType("System.String"))
        End With

        With bDS.Tables.Add("6")
            .Columns.Add("name", Type.GetType("System.String"))
            .Columns.Add("TopParentIs", Type.GetType("System.String"))
            .Columns.Add("LevelWithinParent", Type.GetType("System.String"))
            .Columns.Add("gkey", Type.GetType("System.String"))
            .Columns.Add("pgkey", Type.GetType("System.String"))
        End With

        With bDS.Tables.Add("7")
            .Columns.Add("name", Type.GetType("System.String"))
            .Columns.Add("TopParentIs", Type.GetType("System.String"))
            .Columns.Add("LevelWithinParent", Type.GetType("System.String"))
            .Columns.Add("gkey", Type.GetType("System.String"))
            .Columns.Add("pgkey", Type.GetType("System.String"))
        End With

        With bDS.Tables.Add("8")
            .Columns.Add("name", Type.GetType("System.String"))
            .Columns.Add("TopParentIs", Type.GetType("System.String"))
            .Columns.Add("LevelWithinParent", Type.GetType("System.String"))
            .Columns.Add("gkey", Type.GetType("System.String"))
            .Columns.Add("pgkey", Type.GetType("System.String"))
        End With

        With bDS.Tables.Add("9")
            .Columns.Add("name", Type.GetType("System.String"))
            .Columns.Add("TopParentIs", Type.GetType("System.String"))
            .Columns.Add("LevelWithinParent", Type.GetType("System.String"))
            .Columns.Add("gkey", Type.GetType("System.String"))
            .Columns.Add("pgkey", Type.GetType("System.String"))
        End With

        'Add DataRelations bw the TopLevelFrame parent with immed childerens, etc. Create the linked chain
        '  BIG GOTCHA: NOTICE the very *careful* parent > child pairing of the col-level data relations.
        '              This gives us a WinGrid chain [1x1 with many rows] where each gkey/pgkey recurses thru
        '              having only 1 pgkey connected to 1 gkey thru 1 DataRelation. Otherwise, we'll have a
        '              confusing mess where more than 1 child can have the same Parent.
        '  WOW, this HAD ME STUMPED. Turns out, what I was needing was a Data-Structure:
        '
        '  PARENT column------ CHILD column-------
        '  0.pgkey        TO   1.gkey
        bDS.Relations.Add("0to1", bDS.Tables("0").Columns("pgkey"), bDS.Tables("1").Columns("gkey"))  ' Aha, ALLOWS DOWN-CHAINING ATTACH from the PARENT.pgkey TO PRIMECHILD.gkey
        ' Each relation pairs the parent table's pgkey with the child table's gkey. By default
        ' this puts a unique constraint on the parent pgkey and a foreign key on the child gkey,
        ' so every pgkey in a table must be distinct and every child gkey must already exist as a
        ' pgkey one table up.
        bDS.Relations.Add("1to2", bDS.Tables("1").Columns("pgkey"), bDS.Tables("2").Columns("gkey")) ' Does ->=, in turn, relate bw then next lower-level COUSIN.Parent & its IMMED-CHILD
        bDS.Relations.Add("2to3", bDS.Tables("2").Columns("pgkey"), bDS.Tables("3").Columns("gkey"))
        bDS.Relations.Add("3to4", bDS.Tables("3").Columns("pgkey"), bDS.Tables("4").Columns("gkey"))
        bDS.Relations.Add("4to5", bDS.Tables("4").Columns("pgkey"), bDS.Tables("5").Columns("gkey"))
        bDS.Relations.Add("5to6", bDS.Tables("5").Columns("pgkey"), bDS.Tables("6").Columns("gkey"))
        bDS.Relations.Add("6to7", bDS.Tables("6").Columns("pgkey"), bDS.Tables("7").Columns("gkey"))
        bDS.Relations.Add("7to8", bDS.Tables("7").Columns("pgkey"), bDS.Tables("8").Columns("gkey"))
        bDS.Relations.Add("8to9", bDS.Tables("8").Columns("pgkey"), bDS.Tables("9").Columns("gkey"))

    End Sub

    Private Sub XmlDoc2bDS(ByVal XMLDoc As XmlDocument)
        '0 is TopLevelFrame's highest level parents:
        '   <Node name="States Level 0" >
        '     ... immed childs < Node ...................[level 1]
        '       ... immed childs (of THAT PARENT above) ....[level 2]
        '   </Node>
        '      <Node name="States Level 0" >
        Xml2bDS_Build10EmptyDataTablesAndRelations()
        ' Numbers the top-level nodes from 1, and every descendant carries its top node's number.
        Dim TopParentIs As Integer = 1

        Dim pgKey As String

        'Now rip thru remain XMLdoc all Levels
        For Each XMLNodeP As XmlNode In XMLDoc.DocumentElement.ChildNodes
            pgKey = System.Guid.NewGuid.ToString()
            Dim dtKey As String = "0"
            Dim newRow As DataRow = bDS.Tables(dtKey).NewRow
            ' Every child of the root must be an element with a "name" attribute; a comment node
            ' or a missing attribute gives Nothing here and throws.
            newRow("name") = XMLNodeP.Attributes("name").Value.ToString()
            newRow("TopParentIs") = TopParentIs.ToString
            newRow("LevelWithinParent") = "0"
            ' Top-level rows have no parent, so gkey stays empty and only pgkey is set.
            newRow("pgkey") = pgKey
            bDS.Tables(dtKey).Rows.Add(newRow)

            'Direct Frame XmlNode Parent HasChildren?
            If XMLNodeP.ChildNodes.Count > 0 Then
                Xml2bDS_AddChildRecs(XMLNodeP, pgKey, 1, TopParentIs)
            End If
            TopParentIs += 1
        Next 'Done with a "0" and ALL of its Decendents

    End Sub

    Private Function XmlDocFromText(ByVal RawText As String) As XmlDocument
        Dim UTFencoder As New System.Text.UTF8Encoding
        ' The bytes are UTF-8 to match the encoding='utf-8' declaration that Ug2Xml writes at the
        ' head of the text.
        Dim MyTextBytes() As Byte = UTFencoder.GetBytes(RawText)

        Dim MyMemoryStream As MemoryStream
        MyMemoryStream = New MemoryStream(MyTextBytes)

        Dim myXmlDoc As New XmlDocument
        ' With no resolver, external DTDs and entities are not fetched while loading.
        myXmlDoc.XmlResolver = Nothing
        myXmlDoc.Load(MyMemoryStream)
        Return myXmlDoc
    End Function

    Private Function XmlDocFromFile(ByVal DPFE As String) As XmlDocument
        Dim myXmlDoc As New XmlDocument
        myXmlDoc.XmlResolver = Nothing
        myXmlDoc.Load(DPFE)
        Return myXmlDoc
    End Function


    Private Sub Xml2bDS_AddChildRecs(ByVal XMLNodeP As XmlNode, ByVal pgKey As String, ByVal LevelWithinParent As Integer, ByVal TopParentIs As Integer)
        'What we're doing here:
        '  ...given an XMLnode Parent, fill in an entire DataTable with
        '     an ARBITRARY # DESCENDANT-children, AT THE _NEXT_LEVEL DOWN_,
        '     of a CORRESPONDING replica XmlDoc.DataTable.

        Dim gKey As String
        Dim dtKey As String

        If Not XMLNodeP.HasChildNodes Then
            Exit Sub 'We've hit a LEAF-ENDED node/branch
        End If

        'OK, We have childerns & need this data DESCENDANTS. Let's get them!
        For Each XMLNodeC As XmlNode In XMLNodeP.ChildNodes
            ' One table per depth, not per parent: all nodes at this depth share table "n". Only
            ' tables "0" to "9" exist, so the XML may nest at most ten levels below the root.
            dtKey = LevelWithinParent.ToString
            Dim newRow As DataRow = bDS.Tables(dtKey).NewRow
            newRow("LevelWithinParent") = LevelWithinParent.ToString()
            newRow("TopParentIs") = TopParentIs.ToString
            '
            newRow("name") = XMLNodeC.Attributes("name").Value.ToString()
            '
            gKey = System.Guid.NewGuid.ToString()

            ' The child's gkey is the parent's pgkey, so the parent row must be added before this
            ' row or the foreign key check fails.
            newRow("gkey") = pgKey
            ' Each level appends one more GUID, so pgkey stays unique and also records the full
            ' path. For example, top "A" gives a child pgkey of "A B" and a grandchild pgkey of "A
            ' B C"; at level n it holds n+1 GUIDs.
            Dim newPGKey As String = pgKey + " " + gKey
            newRow("pgkey") = newPGKey

            ' The row is added before recursing so that grandchildren find their parent pgkey
            ' already present.
            bDS.Tables(dtKey).Rows.Add(newRow)

            Xml2bDS_AddChildRecs(XMLNodeC, newPGKey, LevelWithinParent + 1, TopParentIs)
        Next

    End Sub

    Private Sub Ug2Xml()
        For Each afr As Infragistics.Win.UltraWinGrid.UltraGridRow In UltraGrid1.Rows
            afr.Hidden = False
        Next

        Dim ugf As Infragistics.Win.UltraWinGrid.UltraGridRow
        ' Clears output from any earlier run, since sbX is kept between clicks.
        sbX.Length = 0

        sbX.Append("<?xml version='1.0' encoding='utf-8'?>" & vbCrLf)
        sbX.Append("<myRoot>" & vbCrLf)

        Dim TabsDeep As Integer = 1
        ugf = UltraGrid1.GetRow(Infragistics.Win.UltraWinGrid.ChildRow.First)
        If Not ugf Is Nothing Then
            Ug2Xml_RowProcess(ugf, TabsDeep)
        End If

        sbX.Append("</myRoot>" & vbCrLf)
    End Sub

    Private Sub Ug2Xml_RowProcess(ByVal ugRow As Infragistics.Win.UltraWinGrid.UltraGridRow, ByVal TabsDeep As Integer)
        ' Siblings are walked in this loop and child bands by recursion, so recursion depth equals
        ' the grid depth.
        Do Until ugRow Is Nothing 'We'll traverse a SINGLE level, multi-branches with LEVEL PARENT & multi-CHILD sq & other sub-levels
            ' Indent is four spaces per level: the first grid level gets 4 and its children get 8.
            sbX.Append(StrDup(TabsDeep * 4, " "))  'Give us a printout look: initial level-0 value of TABS to shift it to the right.
            sbX.Append("<Node name=""")   '   build the XML now. Start with current Row ugRow...
            ' Escapes quotes, ampersands and angle brackets so the name stays a valid attribute
            ' value.
            sbX.Append(System.Security.SecurityElement.Escape(ugRow.Cells("name").Value.ToString()))
            sbX.Append("""")

            If ugRow.HasChild Then
                sbX.Append(" >" & vbCrLf)
                Dim ugRowC As Infragistics.Win.UltraWinGrid.UltraGridRow = ugRow.GetChild(Infragistics.Win.UltraWinGrid.ChildRow.First)   ' taking 1st chield
                Ug2Xml_RowProcess(ugRowC, TabsDeep + 1)

                'only here its <Node></Node>node closing...
                sbX.Append(StrDup(TabsDeep * 4, " "))
                sbX.Append("</Node>" & vbCrLf)
            Else
                ' Rows with no children are written as self-closing elements.
                sbX.Append(" />" & vbCrLf)   ' is leaf (no childnodes)
            End If

            'Loop Section:
            If ugRow.HasNextSibling Then
                ugRow = ugRow.GetSibling(Infragistics.Win.UltraWinGrid.SiblingRow.Next)
            Else
                ugRow = Nothing
            End If

        Loop
    End Sub


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sPath As String = ""
        Dim sbMe As New StringBuilder
        sbMe.Append(Application.ExecutablePath)
        ' InStrRev gives the 1-based position of the last backslash, so the path keeps it. For
        ' example, "C:\app\x.exe" gives 7 and the result "C:\app\".
        sPath = sbMe.ToString.Substring(0, InStrRev(sbMe.ToString, "\"))

        label_XmlInDPFE.Text = sPath & "Sample.xml"
        label_XmlOutDPFE.Text = sPath & "SampleNew.xml"

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ResetUItoRestart()
        Button1.Enabled = False

        ' XmlDoc2bDS replaces bDS with a new DataSet every call.
        Dim myXmlDoc As XmlDocument = XmlDocFromFile(label_XmlInDPFE.Text)
        XmlDoc2bDS(myXmlDoc)
        UltraGrid1.DataSource = bDS
        UltraGrid1.DataBind()
        ' All rows are expanded so each child band shows under its parent.
        UltraGrid1.DisplayLayout.Rows.ExpandAll(True)
        label_done1.Visible = True
        Button2.Enabled = True
        Button2.Focus()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Button2.Enabled = False
        Ug2Xml()
        ' TextBox2 is the copy that is parsed in step 3 and saved in step 4, so edits made there
        ' carry forward; TextBox1 only displays the text.
        TextBox1.Text = sbX.ToString
        TextBox2.Text = sbX.ToString
        label_done2.Visible = True
        Button3.Enabled = True
        Button3.Focus()

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Button3.Enabled = False

        ' Because bDS is rebuilt here, UltraGrid1 stays bound to the DataSet from step 1 while
        ' UltraGrid2 gets the new one.
        Dim myXmlDoc As XmlDocument = XmlDocFromText(TextBox2.Text)
        XmlDoc2bDS(myXmlDoc)
        UltraGrid2.DataSource = bDS
        UltraGrid2.DataBind()
        UltraGrid2.DisplayLayout.Rows.ExpandAll(True)
        label_done3.Visible = True
        Button4.Enabled = True
        Button4.Focus()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Button4.Enabled = False
        ' Overwrites any existing file at that path.
        System.IO.File.WriteAllText(label_XmlOutDPFE.Text, TextBox2.Text)
        label_done4.Visible = True
        If vbYes = MsgBox("All Done" & vbCrLf & "Clear all for Re-Start?", vbYesNo) Then
            ResetUItoRestart()
        End If

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ResetUItoRestart()
    End Sub

    Private Sub ResetUItoRestart()
        ' Setting DataSource to Nothing unbinds the grid before the buttons go back to step 1.
        UltraGrid1.DataSource = Nothing
        UltraGrid1.DataBind()
        UltraGrid2.DataSource = Nothing
        UltraGrid2.DataBind()

        TextBox1.Text = ""
        TextBox2.Text = ""
        label_done1.Visible = False
        label_done2.Visible = False
        label_done3.Visible = False
        label_done4.Visible = False
        Button1.Enabled = True
        Button2.Enabled = False
        Button3.Enabled = False
        Button4.Enabled = False
        Button1.Focus()
    End Sub


End Class
