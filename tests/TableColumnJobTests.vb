Imports System.Reflection
Imports MZEasyDataBaseSchema
Imports DevExpress.XtraTreeList.Nodes

Public Class TableColumnJobTests

    ' Shows the dialog (its Load fills it), fills it, presses OK and closes it.
    Private Shared Sub PressOK(ByVal dialog As Form, ByVal fill As Action)
        ' Show returns at once, unlike ShowDialog, so the fill action can run against the open
        ' form.
        dialog.Show()
        fill()
        ' Clicking AcceptButton runs the dialog's OK handler, which writes to the trees. A dialog
        ' without an AcceptButton would fail this cast.
        CType(dialog.AcceptButton, Button).PerformClick()
        ' Closing it even when OK refused the input leaves no form open for the next test.
        dialog.Close()
    End Sub

    ' Adds a column as InsertColumn does behind its licence check: the dialog, then the renumbering
    ' of the focused table's columns (or of the focused column's siblings). No name cancels the dialog.
    Private Shared Sub InsertColumn(ByVal insertAt As Long, ByVal name As String)
        ' Captured before the dialog, because OK moves the focus to the new column.
        Dim tableNode As TreeListNode = Main.tlScheme.FocusedNode
        Dim dialog As New frmAddColumn With {.InsertAt = insertAt}
        If name Is Nothing Then
            dialog.Show()
            dialog.Close()
        Else
            PressOK(dialog, Sub()
                                dialog.txtColumnName.Text = name
                                dialog.txtDataType.Text = "int"
                                dialog.chkPrimaryKey.Checked = True
                                dialog.txtRelatedColumn.Text = "Customers.CustomerID"
                            End Sub)
        End If
        ' A table node (level 0) has its own children renumbered. Otherwise the focus, now on the
        ' new column, gives its parent table.
        For Each item As TreeListNode In If(tableNode.Level = 0, tableNode, Main.tlScheme.FocusedNode.ParentNode).Nodes
            ' Cell 0 holds the ID, and GetNodeIndex gives the position among siblings. After
            ' "First" goes in at 0, Orders' IDs read 0 to 3 in display order.
            item.SetValue(0, Main.tlScheme.GetNodeIndex(item))
        Next
    End Sub

    Private Shared Function Column(ByVal node As TreeListNode) As String
        ' Joins cells 0 to 8 with commas, so an empty cell leaves nothing between two commas. For
        ' a column, the asserts show: 0 ID, 1 primary key, 3 name, 4 type, 5 length, 6 allow
        ' nulls, 7 description, 8 related column.
        Return String.Join(",", Enumerable.Range(0, 9).Select(Function(i) node.GetValue(i)))
    End Function

    <Fact>
    Public Sub NewTableGoesLastIsFocusedAndIsSaved()
        Dim file As String = OpenProject()
        Dim dialog As New frmNewTable
        PressOK(dialog, Sub()
                            dialog.txtTableName.Text = "Items"
                            dialog.txtTableDescription.Text = "Goods"
                        End Sub)
        ' A table row uses cell 0 for its name and cell 7 for its description, and its other cells
        ' stay empty.
        Assert.Equal("Items,,,,,,,Goods,", Column(Main.tlScheme.Nodes(2)))
        Assert.Equal({"Items", "", "Goods"}, {0, 1, 2}.Select(Function(i) Main.tlTables.Nodes(2).GetValue(i)))
        Assert.Same(Main.tlScheme.Nodes(2), Main.tlScheme.FocusedNode)
        ' Saving, then assigning a clsProject built from the same file, reloads the trees. This
        ' proves the table was written at position 2.
        AppContext.AppConfig.ProjectInfo.SaveProject()
        AppContext.AppConfig.ProjectInfo = New clsProject(file)
        Assert.Equal("Items", Main.tlScheme.Nodes(2).GetValue(0))
    End Sub

    <Fact>
    Public Sub InsertedTableTakesTheFocusedTablesPosition()
        OpenProject()
        Main.tlScheme.FocusedNode = Main.tlScheme.Nodes(1)
        ' InsertAt is Orders' index 1, so Items goes before Orders in both trees.
        Dim dialog As New frmNewTable With {.InsertAt = Main.tlScheme.GetNodeIndex(Main.tlScheme.FocusedNode)}
        PressOK(dialog, Sub() dialog.txtTableName.Text = "Items")
        Assert.Equal({"Customers", "Items", "Orders"}, Main.tlScheme.Nodes.Cast(Of TreeListNode).Select(Function(n) n.GetValue(0)))
        Assert.Equal({"Customers", "Items", "Orders"}, Main.tlTables.Nodes.Cast(Of TreeListNode).Select(Function(n) n.GetValue(0)))
    End Sub

    <Fact>
    Public Sub EmptyNamesAreRefused()
        OpenProject()
        Main.tlScheme.FocusedNode = Main.tlScheme.Nodes(0)
        ' The timer dismisses the modal window the refusal is expected to open, which would
        ' otherwise block PressOK.
        For Each dialog As Form In {New frmNewTable, New frmAddColumn}
            AnswerNextDialog(DialogResult.OK)
            ' The first TextBox is the name box. A single space is refused like an empty name.
            PressOK(dialog, Sub() dialog.Controls.OfType(Of TextBox).First.Text = " ")
            ' A DialogResult of None means OK did not accept the dialog. The counts then show that
            ' neither a table nor a column was added.
            Assert.Equal(DialogResult.None, dialog.DialogResult)
        Next
        Assert.Equal(2, Main.tlScheme.Nodes.Count)
        Assert.Equal(2, Main.tlScheme.Nodes(0).Nodes.Count)
    End Sub

    <Fact>
    Public Sub EditTableOffersIntColumnsAndWritesBothTrees()
        OpenProject()
        ' A column is focused, and the dialog still edits its table, Orders.
        Main.tlScheme.FocusedNode = Main.tlScheme.Nodes(1).Nodes(2)
        Dim dialog As New frmEditTable
        PressOK(dialog, Sub()
                            ' Only Orders' int columns are offered, so Placed (datetime) is left
                            ' out.
                            Assert.Equal({"OrderID", "CustomerID"}, dialog.txtIdentityColumn.Properties.Items.Cast(Of String))
                            dialog.txtTableName.Text = "Sales"
                            dialog.txtIdentityColumn.Text = "CustomerID"
                        End Sub)
        ' Table cells 0, 2 and 7 hold the name, identity column and description, and tlTables
        ' holds them in cells 0 to 2. The description keeps its loaded value.
        Assert.Equal({"Sales", "CustomerID", "What they buy"}, {0, 2, 7}.Select(Function(i) Main.tlScheme.Nodes(1).GetValue(i)))
        Assert.Equal({"Sales", "CustomerID", "What they buy"}, {0, 1, 2}.Select(Function(i) Main.tlTables.Nodes(1).GetValue(i)))
    End Sub

    <Fact>
    Public Sub InsertedColumnsTakeTheirPlaceAndSiblingsAreRenumbered()
        Dim file As String = OpenProject()
        Main.tlScheme.FocusedNode = Main.tlScheme.Nodes(1)
        ' Closing without OK adds nothing, so three columns remain.
        InsertColumn(0L, Nothing)
        Assert.Equal(3, Main.tlScheme.Nodes(1).Nodes.Count)
        InsertColumn(0L, "First")
        ' Placed is at index 3 once First is in place, so BeforePlaced goes just before it.
        InsertColumn(Main.tlScheme.GetNodeIndex(Main.tlScheme.Nodes(1).Nodes(3)), "BeforePlaced")
        ' The new column is focused with ID 3, and its cells carry the dialog's values with an
        ' empty length.
        Assert.Equal("3,True,,BeforePlaced,int,,False,,Customers.CustomerID", Column(Main.tlScheme.FocusedNode))
        AppContext.AppConfig.ProjectInfo.SaveProject()
        AppContext.AppConfig.ProjectInfo = New clsProject(file)
        Assert.Equal({"0First", "1OrderID", "2CustomerID", "3BeforePlaced", "4Placed"}, Main.tlScheme.Nodes(1).Nodes.Cast(Of TreeListNode).Select(Function(n) n.GetValue(0) & n.GetValue(3)))
    End Sub

    <Fact>
    Public Sub EditColumnChangesItsValuesInPlace()
        OpenProject()
        ' The dialog loads FullName's values, as the first two asserts inside the fill check.
        Main.tlScheme.FocusedNode = Main.tlScheme.Nodes(0).Nodes(1)
        Dim dialog As New frmEditColumn
        PressOK(dialog, Sub()
                            Assert.Equal("FullName", dialog.txtColumnName.Text)
                            Assert.True(dialog.chkAllowNulls.Checked)
                            dialog.txtColumnName.Text = "Name"
                            dialog.txtDataType.Text = "varchar"
                            dialog.chkAllowNulls.Checked = False
                        End Sub)
        ' Only name, type and nulls change. ID 1, length 50 and description "name" are kept.
        Assert.Equal("1,False,,Name,varchar,50,False,name,", Column(Main.tlScheme.Nodes(0).Nodes(1)))
    End Sub

    <Fact>
    Public Sub DeletedColumnLeavesItsSiblingsRenumbered()
        OpenProject()
        ' As DeleteColumn does behind its licence check, after the Yes.
        Dim delete = Sub(column As TreeListNode)
                         Main.tlScheme.FocusedNode = column
                         ' Taken before deleting, since the focused column is then gone.
                         Dim tableNode As TreeListNode = Main.tlScheme.FocusedNode.ParentNode
                         Main.tlScheme.DeleteSelectedNodes()
                         For Each node As TreeListNode In tableNode.Nodes
                             node.SetValue(0, Main.tlScheme.GetNodeIndex(node))
                         Next
                     End Sub
        ' Removing Orders.CustomerID moves Placed from ID 2 to 1.
        delete(Main.tlScheme.Nodes(1).Nodes(1))
        Assert.Equal({"0OrderID", "1Placed"}, Main.tlScheme.Nodes(1).Nodes.Cast(Of TreeListNode).Select(Function(n) n.GetValue(0) & n.GetValue(3)))
        ' Deleting a table's last column moves the focus to the table.
        delete(Main.tlScheme.Nodes(0).Nodes(0))
        Assert.Equal("0FullName", Main.tlScheme.Nodes(0).Nodes(0).GetValue(0) & Main.tlScheme.Nodes(0).Nodes(0).GetValue(3))
        delete(Main.tlScheme.Nodes(0).Nodes(0))
        Assert.Same(Main.tlScheme.Nodes(0), Main.tlScheme.FocusedNode)
    End Sub

    <Fact>
    Public Sub CopyHoldsTheSelectedColumns()
        OpenProject()
        Main.tlScheme.FocusedNode = Main.tlScheme.Nodes(1).Nodes(0)
        ' Placed is selected beside the focused OrderID, and the copy holds both in tree order.
        Main.tlScheme.Nodes(1).Nodes(2).Selected = True
        Main.bbiCopy.PerformClick()
        ' _columnList is private, so it is read by reflection.
        Dim held As List(Of _Column) = GetType(frmMain).GetField("_columnList", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Main)
        Assert.Equal({"OrderID", "Placed"}, held.Select(Function(c) c.Name))
        ' OrderID is a primary key in the project, yet its copy holds False.
        Assert.False(held(0).PrimeryKey)
    End Sub

    <Fact>
    Public Sub FocusFillsThePanelAndOffersIntIdentities()
        OpenProject()
        Main.tlScheme.FocusedNode = Main.tlScheme.Nodes(1)
        ' Focusing a table fills the identity choices with its int columns.
        Assert.Equal({"OrderID", "CustomerID"}, Main.txtIdentityColumn.Properties.Items.Cast(Of String))
        Main.tlScheme.FocusedNode = Main.tlScheme.Nodes(0).Nodes(1)
        ' Focusing a column fills the panel with its table's name and the column's own values.
        Assert.Equal({"Customers", "FullName", "nvarchar", "50", "name"}, {Main.txtTableName, Main.txtColumnName, Main.txtDataType, Main.txtDataLength, Main.txtColumnDescription}.Select(Function(c) CType(c, Control).Text))
        Assert.True(Main.chkNullable.Checked)
    End Sub

    <Fact>
    Public Sub LengthsFollowTheDataType()
        ' Runs without a project. The length choices depend only on the selected type index, and
        ' changing it clears the length text.
        Main.txtDataType.SelectedIndex = 17
        Assert.Equal({"", "7", "15", "31", "63"}, Main.txtDataLength.Properties.Items.Cast(Of String))
        Main.txtDataType.SelectedIndex = 8
        Assert.Equal({"", "8 Byte"}, Main.txtDataLength.Properties.Items.Cast(Of String))
        Assert.Equal("", Main.txtDataLength.Text)
    End Sub

    <Fact>
    Public Sub ApplyColumnEditsWritesTheFocusedColumn()
        OpenProject()
        Main.tlScheme.FocusedNode = Main.tlScheme.Nodes(1).Nodes(2)
        Main.txtColumnName.Text = "PlacedOn"
        Main.txtDataType.Text = "smalldatetime"
        Main.txtDataLength.Text = "4"
        ' Invoked as its event would be. It writes name, type and length into the focused column
        ' and keeps the cells the panel does not edit.
        Raise("ApplyColumnEdits")
        Assert.Equal("2,False,,PlacedOn,smalldatetime,4,True,,", Column(Main.tlScheme.Nodes(1).Nodes(2)))
    End Sub

    <Fact>
    Public Sub MoveUpAndDownRenumber()
        OpenProject()
        Main.tlScheme.FocusedNode = Main.tlScheme.Nodes(1).Nodes(2)
        ' Placed swaps with CustomerID, and both are renumbered.
        Raise("MoveNodeUp")
        Assert.Equal({"0OrderID", "1Placed", "2CustomerID"}, Main.tlScheme.Nodes(1).Nodes.Cast(Of TreeListNode).Select(Function(n) n.GetValue(0) & n.GetValue(3)))
        Raise("MoveNodeDown")
        ' The second MoveNodeDown finds Placed already last and leaves it at ID 2.
        Raise("MoveNodeDown")
        Assert.Equal("2Placed", Main.tlScheme.Nodes(1).Nodes(2).GetValue(0) & Main.tlScheme.Nodes(1).Nodes(2).GetValue(3))
    End Sub

    <Fact>
    Public Sub CountersAndTitleFollowTheTree()
        OpenProject()
        Raise("RefreshTablesAndCaptions")
        ' The captions count tables (2) and columns (5).
        Assert.Equal({"2", "5"}, {Main.bbiDetails.Caption, Main.bbiColumnDetails.Caption})
        Assert.False(Main.Text.StartsWith("Shop- "))
        ' Changing a cell directly, then refreshing, makes the title start with the project title
        ' "Shop" followed by "- ".
        Main.tlScheme.Nodes(0).Nodes(0).SetValue(3, "ID")
        Raise("RefreshTablesAndCaptions")
        Assert.StartsWith("Shop- ", Main.Text)
    End Sub

    <Fact>
    Public Sub TablesAndColumnsListsFocusTheScheme()
        OpenProject()
        ' Focusing a table in tlTables lists its columns in tlColumns and focuses that table in
        ' tlScheme. Focusing a column there focuses the matching scheme column.
        Main.tlTables.FocusedNode = Main.tlTables.Nodes(1)
        Assert.Equal({"OrderID", "CustomerID", "Placed"}, Main.tlColumns.Nodes.Cast(Of TreeListNode).Select(Function(n) n.GetValue(3)))
        Assert.Same(Main.tlScheme.Nodes(1), Main.tlScheme.FocusedNode)
        Main.tlColumns.FocusedNode = Main.tlColumns.Nodes(2)
        Assert.Same(Main.tlScheme.Nodes(1).Nodes(2), Main.tlScheme.FocusedNode)
    End Sub

    <Fact>
    Public Sub CommandsWithNothingFocusedChangeNothing()
        OpenProject()
        ' With no focused node, each handler is invoked and must raise no alert and remove no
        ' column, leaving the project's 5.
        Main.tlScheme.FocusedNode = Nothing
        TakeAlerts()
        For Each handler As String In {"DeleteSelectedItem", "InsertSelectedItem", "btnEdit_ItemClick", "ApplyColumnEdits", "MoveNodeUp", "LoadColumnsFromTree"}
            Raise(handler)
        Next
        Assert.Empty(TakeAlerts())
        Assert.Equal(5, Main.tlScheme.Nodes.Cast(Of TreeListNode).Sum(Function(n) n.Nodes.Count))
    End Sub

End Class
