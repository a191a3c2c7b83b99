' Builds and edits the main form's tree of organisational units, builds the data register tree
' from the XML template, and handles the toolbar buttons. Each unit is a slash-separated path
' string. FillExplorer rebuilds the unit tree from GetOrgUnitName and uses GetParentNode to hang
' each deeper path under a node that is already in the tree. The add, rename and delete handlers
' change the database or actProject.Report, then call miSaveReport_Click and FillExplorer so the
' tree matches the saved state. Option Compare Text makes every = and Left comparison of paths
' below case-insensitive.
Option Compare Text

Imports System.Xml

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds fgExplorer from scratch, and each node's Tag holds the unit's full path. A level-1
    ''' path becomes a root node, and a deeper path is added under the node GetParentNode finds for
    ''' it.
    ''' </summary>
    Public Sub FillExplorer()
        ' After an error the handler shows a message and Resume Next continues at the following
        ' statement, so one bad entry does not stop the rest of the loop.
        On Error GoTo err_

        AppIsBusy(Cursors.WaitCursor)

        Dim newNode As TreeNode, fNode As TreeNode, iLevel As Integer = 0
        Dim srgName As String, rgName As Object()

        With fgExplorer
            .Nodes.Clear()
            rgName = GetOrgUnitName()
            ' With no names the tree stays empty but is still made visible, and the wait cursor is
            ' reset before leaving.
            If rgName Is Nothing Then
                AppIsBusy(Cursors.Default)
                .Visible = True
                Exit Sub
            End If

            ' A parent must come before its children in rgName, because GetParentNode searches
            ' only the nodes added so far.
            For Each srgName In rgName
                iLevel = CInt(sbLevel(srgName, "/"))
                If iLevel = 1 Then
                    newNode = .Nodes.Add(sbExtract(srgName, "/", False))
                    If Not newNode Is Nothing Then
                        newNode.Tag = srgName
                    End If
                Else
                    If iLevel > 1 Then
                        fNode = GetParentNode(srgName)
                        ' If no parent node is found, the entry is skipped silently and its own
                        ' sub-units then have no parent either.
                        If Not fNode Is Nothing Then
                            newNode = fNode.Nodes.Add(sbExtract(srgName, "/", False))
                            newNode.Tag = srgName
                        End If
                    End If
                End If
            Next
            .ExpandAll()
        End With

        AppIsBusy(Cursors.Default)
        Exit Sub
err_:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Fill Explorer")

        Resume Next
    End Sub

    ''' <summary>
    ''' Walks fgExplorer depth-first from the first root node. It returns the first node whose Tag
    ''' equals sbExtract(NodeName, "/", True), or Nothing when the walk ends without a match.
    ''' </summary>
    Private Function GetParentNode(ByVal NodeName As String) As TreeNode
        On Error GoTo err_

        Dim Node As TreeNode, iLevel As Integer
        Dim iLevelZero As Integer = CInt(sbLevel(NodeName, "/"))
        ' Every node is checked before the walk moves on, so a parent is matched before any of its
        ' children are visited.
        Node = fgExplorer.Nodes(0)
        If Node Is Nothing Then Exit Function

        Do
            iLevel = CInt(sbLevel(CStr(Node.Tag), "/"))
            If Node.Tag = sbExtract(NodeName, "/", True) Then
                Return Node
            End If
            ' The walk goes into the first child when there is one, otherwise to the next sibling,
            ' otherwise up through the parents to the first ancestor that has a next sibling.
            If Node.Nodes.Count > 0 Then
                Node = Node.Nodes.Item(0)
                iLevel = CInt(sbLevel(CStr(Node.Tag), "/"))
            Else
                ' The climb is written out as nested steps, six parent levels deep. If the walk
                ' reaches the top with no further sibling, Node becomes Nothing and the loop ends
                ' with Nothing.
                If Node.NextNode Is Nothing Then
                    Node = Node.Parent
                    If Node Is Nothing Then Return Nothing
                    iLevel = CInt(sbLevel(CStr(Node.Tag), "/"))
                    If Not Node.NextNode Is Nothing Then
                        Node = Node.NextNode
                    Else
                        iLevel = iLevel + 1
                        Node = Node.Parent
                        If Node Is Nothing Then Return Nothing
                        iLevel = CInt(sbLevel(CStr(Node.Tag), "/"))
                        If Not Node.NextNode Is Nothing Then
                            Node = Node.NextNode
                        Else
                            iLevel = iLevel + 1
                            Node = Node.Parent
                            If Not Node Is Nothing Then
                                iLevel = CInt(sbLevel(CStr(Node.Tag), "/"))
                                If Not Node.NextNode Is Nothing Then
                                    Node = Node.NextNode
                                Else
                                    iLevel = iLevel + 1
                                    Node = Node.Parent
                                    If Not Node Is Nothing Then
                                        iLevel = CInt(sbLevel(CStr(Node.Tag), "/"))
                                        If Not Node Is Nothing Then
                                            If Not Node.NextNode Is Nothing Then
                                                Node = Node.NextNode
                                            Else
                                                iLevel = iLevel + 1
                                                Node = Node.Parent
                                                If Not Node Is Nothing Then
                                                    iLevel = CInt(sbLevel(CStr(Node.Tag), "/"))
                                                    If Not Node.NextNode Is Nothing Then
                                                        Node = Node.NextNode
                                                    Else
                                                        iLevel = iLevel + 1
                                                        Node = Node.Parent
                                                        If Not Node Is Nothing Then
                                                            iLevel = CInt(sbLevel(CStr(Node.Tag), "/"))
                                                            ' At the sixth climb the sibling is taken without a
                                                            ' check, so a Nothing here also ends the loop.
                                                            Node = Node.NextNode
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                Else
                    Node = Node.NextNode
                    iLevel = CInt(sbLevel(CStr(Node.Tag), "/"))
                End If
            End If
        Loop While Not Node Is Nothing
        Return Nothing
err_:
        MsgBox(Err.Description, MsgBoxStyle.Information, "GetParentNode")
        Resume Next
    End Function

    ''' <summary>
    ''' Adds a top-level unit, records it in the database, saves, and then rebuilds the tree from
    ''' the stored names.
    ''' </summary>
    Private Sub miAddOrgUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miAddOrgUnit.Click
        On Error GoTo err_

        ' Pending window messages are processed before the modal InputBox opens.
        Application.DoEvents()
        With fgExplorer

            Dim srgName As String = InputBox("Unesi naziv Organizacijske jedinice", "")
            ' Cancelling the InputBox also returns an empty string, so both cancel and a blank
            ' entry add nothing.
            If srgName = "" Then
                Exit Sub
            Else
                ' The leading "/" makes the name a level-1 path, which FillExplorer places at the
                ' root.
                srgName = "/" & srgName
            End If

            Call AddOrgUnit(srgName)

            actDataBase.OrgJedinice.AddToDatabase(srgName)
            Call miSaveReport_Click(Nothing, Nothing)
            Call FillExplorer()
        End With
        Exit Sub
err_:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "miAddOrgUnit_Click")

        Resume Next
    End Sub

    ''' <summary>
    ''' Adds a sub-unit under the selected node using the same add, store, save and refill sequence
    ''' as miAddOrgUnit_Click.
    ''' </summary>
    Private Sub miAddOrgSubUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miAddOrgSubUnit.Click
        On Error GoTo err_

        Dim iLevel As Integer
        Dim srgName As String

        With fgExplorer
            ' With an empty tree or no selection there is no node to hang a subunit under.
            If .Nodes.Count < 1 OrElse .SelectedNode Is Nothing Then Exit Sub
            iLevel = CInt(sbLevel(CStr(.SelectedNode.Tag), "/"))
            srgName = InputBox("Unesi naziv Organizacijske podjedinice", "")
            If srgName = "" Then
                Exit Sub
            End If

            ' The new path is what sbExtract returns for the selected node's Tag, with "/" and the
            ' typed name appended.
            srgName = CStr(sbExtract(CStr(.SelectedNode.Tag), ",", True) + "/" + srgName)
            Call AddOrgUnit(srgName)
            actDataBase.OrgJedinice.AddToDatabase(srgName)
            Call miSaveReport_Click(Nothing, Nothing)
            Call FillExplorer()
        End With
        Exit Sub
err_:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "miAddOrgSubUnit_Click")

        Resume Next
    End Sub

    ''' <summary>
    ''' Renames the selected unit in actProject.Report and rewrites the paths of all its sub-units
    ''' to match.
    ''' </summary>
    Private Sub miRenOrgUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miRenOrgUnit.Click
        On Error GoTo err_

        Dim iOrgUnit As Integer
        Dim rgName As Object()
        rgName = GetOrgUnitName()
        If rgName Is Nothing Then
            AppIsBusy(Cursors.Default)
            Exit Sub
        End If

        Dim rOrgUnit As String = CStr(fgExplorer.SelectedNode.Tag), myOrgUnit As String
        iOrgUnit = -1
        ' iOrgUnit counts positions in rgName and is then used as an index into actProject.Report,
        ' so both must list the units in the same order.
        For Each myOrgUnit In rgName
            iOrgUnit = iOrgUnit + 1
            If rOrgUnit = myOrgUnit Then
                Dim srgName As String, iLevel As Integer, lName As String
                ' The prompt starts with the unit's current display text, and clearing it ends the
                ' loop without any change.
                srgName = InputBox("Unesi naziv Organizacijske jedinice", "", CStr(sbExtract(myOrgUnit, "/", False)))
                If srgName = "" Then
                    Exit For
                End If

                iLevel = CInt(sbLevel(myOrgUnit, "/"))
                lName = CStr(sbExtract(myOrgUnit, "/", iLevel, True))
                actProject.Report.Item(iOrgUnit).Name = lName + "/" + srgName
                ' Sub-units take the new name into their paths, so they stay under it in the tree.
                For Each subOrgUnit As clsOrgUnit In actProject.Report
                    ' With myOrgUnit "/A/B" and new name L/C, a child "/A/B/X" passes the test
                    ' Left(…, 5) = "/A/B/". Mid(…, 5) keeps "/X", so the child becomes L/C/X. The
                    ' trailing "/" in the test stops a sibling such as "/A/BC" from matching.
                    If Microsoft.VisualBasic.Left(subOrgUnit.Name, Len(myOrgUnit) + 1) = myOrgUnit + "/" Then subOrgUnit.Name = lName + "/" + srgName + Mid(subOrgUnit.Name, Len(myOrgUnit) + 1)
                Next
                IsChanged = True
                Call miSaveReport_Click(Nothing, Nothing)
                Call FillExplorer()
                Exit For

            End If
        Next
        Exit Sub
err_:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        Resume Next
    End Sub

    ''' <summary>
    ''' Deletes the selected unit from actProject.Report after the user confirms, but only if its
    ''' node has no children.
    ''' </summary>
    Private Sub miDelOrgUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDelOrgUnit.Click
        On Error GoTo err_

        Dim iOrgUnit As Integer
        Dim rgName As Object()
        rgName = GetOrgUnitName()
        If rgName Is Nothing Then
            AppIsBusy(Cursors.Default)
            Exit Sub
        End If

        Dim dOrgUnit As String = CStr(fgExplorer.SelectedNode.Tag), myOrgUnit As String, answer As Object
        ' A unit that still has sub-units is refused, so no child path is left without its parent.
        If fgExplorer.SelectedNode.Nodes.Count > 0 Then
            MsgBox("Organizacijska jedinca " + fgExplorer.SelectedNode.Text + " ne može biti izbrisana jer sadrži podjedinice!", MsgBoxStyle.Information)
            Exit Sub
        End If

        iOrgUnit = -1
        For Each myOrgUnit In rgName
            iOrgUnit = iOrgUnit + 1
            If dOrgUnit = myOrgUnit Then
                answer = MsgBox("Da li želite izbrisati organizacijsku jedinicu " + fgExplorer.SelectedNode.Text + "?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo)
                If answer = MsgBoxResult.Yes Then
                    ' RemoveAt uses the same rgName position that was used for renaming, so the
                    ' two lists must stay in the same order here too.
                    actProject.Report.RemoveAt(iOrgUnit)
                    ' The module-level iOrgUnit is set to -1 together with the removal, because
                    ' entries after the removed one move down by one position.
                    modRALLETIA.iOrgUnit = -1
                    IsChanged = True
                    Call miSaveReport_Click(Nothing, Nothing)
                    Call FillExplorer()
                    Exit For
                End If
            End If
        Next

        Exit Sub
err_:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        Resume Next
    End Sub

    ''' <summary>
    ''' Builds trvDataExplorer from two levels below the template's first child of its first node.
    ''' Each element's first attribute becomes the node text and its element name path becomes the
    ''' Tag.
    ''' </summary>
    Public Sub FillRegister()
        On Error GoTo err_

        AppIsBusy(Cursors.WaitCursor)

        Dim newNode As TreeNode, iLevel As Integer = 0, iCount As Integer = -1

        With trvDataExplorer
            .Nodes.Clear()

            Dim srgName As String = "//Evidencija"
            Dim xRoot As Xml.XmlNodeList = xmlTemplate.ChildNodes.Item(0).ChildNodes.Item(0).ChildNodes

            For Each xChild As XmlElement In xRoot
                newNode = .Nodes.Add(xChild.Attributes.Item(0).InnerText)
                iCount += 1
                ' rowSelected grows by one slot for each node added. For example, 2 sections with
                ' 3 attributed children each give 8 nodes, iCount 7 and rowSelected(0 To 7).
                ReDim Preserve rowSelected(iCount)
                newNode.Tag = "//" & xChild.Name
                For Each xChildZ As XmlElement In xChild.ChildNodes
                    ' Child elements without attributes get no node and no rowSelected slot.
                    If xChildZ.Attributes.Count > 0 Then
                        Dim mynewNode As TreeNode = newNode.Nodes.Add(xChildZ.Attributes.Item(0).InnerText)
                        mynewNode.Tag = "//" & xChild.Name & "/" & xChildZ.Name
                        iCount += 1
                        ReDim Preserve rowSelected(iCount)
                    End If
                Next

            Next
            .ExpandAll()
        End With

        AppIsBusy(Cursors.Default)
        Exit Sub
err_:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Fill Explorer")

        Resume Next
    End Sub

    ''' <summary>
    ''' Switches the unit tree, its label and splitter on or off, and keeps the toolbar and menu
    ''' check marks in step. The data tree fills the panel while the unit tree is hidden and docks
    ''' to the top when it is shown.
    ''' </summary>
    Private Sub tbbShoHideOrgUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbShoHideOrgUnit.Click
        On Error Resume Next
        If tbbShoHideOrgUnit.Checked Then
            tbbShoHideOrgUnit.Checked = False
            miShoOrgUnit.Checked = False
            lblExpTree.Visible = False
            fgExplorer.Visible = False
            splOrgUnit.Visible = False
            trvDataExplorer.Dock = DockStyle.Fill
        Else
            tbbShoHideOrgUnit.Checked = True
            miShoOrgUnit.Checked = True
            lblExpTree.Visible = True
            fgExplorer.Visible = True
            splOrgUnit.Visible = True
            trvDataExplorer.Dock = DockStyle.Top
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides the explorer panel and keeps the menu check mark in step with the button.
    ''' </summary>
    Private Sub tbbShoExplorer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbShoExplorer.Click
        On Error Resume Next
        If tbbShoExplorer.Checked Then
            tbbShoExplorer.Checked = False
            miShowExplorer.Checked = False
            panExplorer.Visible = False
        Else
            tbbShoExplorer.Checked = True
            miShowExplorer.Checked = True
            panExplorer.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' The toolbar buttons below forward to the matching menu handlers. Only this one passes itself
    ''' as sender.
    ''' </summary>
    Private Sub tbbOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbOpen.Click
        miOpenReport_Click(tbbOpen, Nothing)
    End Sub

    Private Sub tbbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbSave.Click
        miSaveReport_Click(Nothing, Nothing)
    End Sub

    Private Sub tbbAddOrgUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbAddOrgUnit.Click
        miAddOrgUnit_Click(Nothing, Nothing)
    End Sub

    Private Sub tbbAddOrgSubUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbAddOrgSubUnit.Click
        miAddOrgSubUnit_Click(Nothing, Nothing)
    End Sub

    Private Sub tbbDelOrgUnit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbDelOrgUnit.Click
        miDelOrgUnit_Click(Nothing, Nothing)
    End Sub

    Private Sub tbbShoInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbShoInfo.Click
        If txtInfo.Visible Then
            txtInfo.Visible = False
            tbbShoInfo.Checked = False
        Else
            txtInfo.Visible = True
            tbbShoInfo.Checked = True
        End If
    End Sub

    Private Sub tbbCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbCheck.Click
        Dim n As Integer
        ' If the text is not a valid integer, TryParse leaves n at 0, and 0 is then passed to
        ' ProvjeriRokove.
        Int32.TryParse(txtProvjera.Text, n)
        txtInfo.Text = ProvjeriRokove(n, "sve")
        txtInfo.Visible = True
    End Sub

    Private Sub txtInfo_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInfo.DoubleClick

        ' A double-click collapses any height above 40 to 40 and expands a height of 40 or less to
        ' 360.
        If txtInfo.Height > 40 Then
            txtInfo.Height = 40
        Else
            txtInfo.Height = 360
        End If

    End Sub

    Private Sub HelpToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbHelp.Click
        miUsersGuide_Click(Nothing, Nothing)
    End Sub

End Class
