''' <summary>
''' A help window that pairs a topic tree with an embedded browser showing local HTML pages. On load
''' the tree is filled with group nodes and topic leaves. Selecting a node passes its display text
''' to BrowseHelp, which maps that text to a page under the application's HelpFiles folder. Each
''' resize re-lays out the two buttons, the tree and the browser. The buttons step through the
''' browser's own history. To add a topic, add a node here and a matching Case in BrowseHelp,
''' because the link between them is the node text, not the key.
''' </summary>
Public Class frmHelp
    Private Sub PopulateTreeview()
        ' Image index 0 marks group nodes and 2 marks topic leaves; passing the same index twice
        ' keeps the icon unchanged when a node is selected.
        TreeView1.ImageList = ImageList1

        TreeView1.Nodes.Add("Intro", "Introduction", 2, 2)
        TreeView1.Nodes.Add("Login", "Login", 2, 2)

        TreeView1.Nodes.Add("Project", "Project", 0, 0)
        ' Nodes("Project") finds the group by the key given when it was added, so child nodes must
        ' be added after their parent.
        TreeView1.Nodes("Project").Nodes.Add("AddProject", "Add Project", 2, 2)
        TreeView1.Nodes("Project").Nodes.Add("SelectProject", "Select Project", 2, 2)
        ' Only the display text "Delete Project" matters to BrowseHelp; this key is never read by
        ' that lookup.
        TreeView1.Nodes("Project").Nodes.Add("DeleteProjectAs", "Delete Project", 2, 2)
        TreeView1.Nodes("Project").Nodes.Add("SaveProject", "Save Project", 2, 2)
        TreeView1.Nodes("Project").Nodes.Add("SaveProjectAs", "Save Project As", 2, 2)
        TreeView1.Nodes("Project").Nodes.Add("SearchCustomer", "Search Customer", 2, 2)
        TreeView1.Nodes("Project").Nodes.Add("ProjectGroup", "Project Group Box", 2, 2)
        TreeView1.Nodes("Project").Nodes.Add("WarrantyStatus", "Warranty Status", 2, 2)
        TreeView1.Nodes("Project").Nodes.Add("AddingItemsToProject", "Adding Items to Project", 2, 2)
        TreeView1.Nodes("Project").Nodes.Add("ViewRefresh", "View Refresh", 2, 2)

        TreeView1.Nodes.Add("Customer", "Customer", 0, 0)
        TreeView1.Nodes("Customer").Nodes.Add("AddCustomer", "Add Customer", 2, 2)
        TreeView1.Nodes("Customer").Nodes.Add("DeleteCustomer", "Delete Customer", 2, 2)

        TreeView1.Nodes.Add("System", "System", 0, 0)
        TreeView1.Nodes("System").Nodes.Add("AddSystem", "Add System", 2, 2)
        TreeView1.Nodes("System").Nodes.Add("DeleteSystem", "Delete System", 2, 2)

        TreeView1.Nodes.Add("Items", "Items", 0, 0)
        TreeView1.Nodes("Items").Nodes.Add("AddItems", "Add Items", 2, 2)
        TreeView1.Nodes("Items").Nodes.Add("DeleteItems", "Delete Items", 2, 2)

        TreeView1.Nodes.Add("ServiceHistory", "Service History", 0, 0)
        ' The group and its child share both text and key, so either one opens the same page; the
        ' Nodes("ServiceHistory") lookup searches only the root collection, so it finds the group.
        TreeView1.Nodes("ServiceHistory").Nodes.Add("ServiceHistory", "Service History", 2, 2)

        TreeView1.Nodes.Add("Data", "Data", 0, 0)
        TreeView1.Nodes("Data").Nodes.Add("FileLocation", "File Location", 2, 2)

        TreeView1.Nodes.Add("Users", "Users", 0, 0)
        TreeView1.Nodes("Users").Nodes.Add("Users", "Users", 2, 2)

        TreeView1.Nodes.Add("ProductLicense", "Product License", 0, 0)
        TreeView1.Nodes("ProductLicense").Nodes.Add("License", "License", 2, 2)

        TreeView1.Nodes.Add("TechnicalSupport", "Technical Support", 0, 0)
        TreeView1.Nodes("TechnicalSupport").Nodes.Add("Support", "Support", 2, 2)

    End Sub

    ''' <summary>
    ''' The mapping is by node text. Group headings such as "Project", "Customer", "Product License"
    ''' and "Technical Support" have no Case, so selecting them leaves the current page shown.
    ''' </summary>
    Private Sub BrowseHelp(ByVal Topic As String)
        ' BaseDirectory normally ends with a path separator, so this gives a folder path that ends
        ' with a backslash under the executable's directory.
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory() & "HelpFiles\"

        Select Case Topic
            Case "Introduction"
                WebBrowser1.Navigate(dir & "index.htm")
            Case "Login"
                WebBrowser1.Navigate(dir & "login.htm")
            Case "Add Project"
                WebBrowser1.Navigate(dir & "AddProject.htm")
            Case "Select Project"
                WebBrowser1.Navigate(dir & "SelectProject.htm")
            Case "Delete Project"
                WebBrowser1.Navigate(dir & "DeleteProject.htm")
            Case "Save Project"
                WebBrowser1.Navigate(dir & "SaveProject.htm")
            Case "Save Project As"
                WebBrowser1.Navigate(dir & "SaveProjectAs.htm")
            Case "Search Customer"
                WebBrowser1.Navigate(dir & "SearchCustomer.htm")
            Case "Project Group Box"
                ' This topic's text differs from its file name, as does "License", which opens
                ' ProductLicense.htm.
                WebBrowser1.Navigate(dir & "project.htm")
            Case "Warranty Status"
                WebBrowser1.Navigate(dir & "WarrantyStatus.htm")
            Case "Adding Items to Project"
                WebBrowser1.Navigate(dir & "AddingItemsToProject.htm")
            Case "Add Customer"
                WebBrowser1.Navigate(dir & "AddCustomer.htm")
            Case "Delete Customer"
                WebBrowser1.Navigate(dir & "DeleteCustomer.htm")
            Case "View Refresh"
                WebBrowser1.Navigate(dir & "ViewRefresh.htm")
            Case "Add System"
                WebBrowser1.Navigate(dir & "AddSystem.htm")
            Case "Delete System"
                WebBrowser1.Navigate(dir & "DeleteSystem.htm")
            Case "Add Items"
                WebBrowser1.Navigate(dir & "AddItems.htm")
            Case "Delete Items"
                WebBrowser1.Navigate(dir & "DeleteItems.htm")
            Case "Service History"
                WebBrowser1.Navigate(dir & "ServiceHistory.htm")
            Case "File Location"
                WebBrowser1.Navigate(dir & "FileLocation.htm")
            Case "Users"
                WebBrowser1.Navigate(dir & "Users.htm")
            Case "License"
                WebBrowser1.Navigate(dir & "ProductLicense.htm")
            Case "Support"
                WebBrowser1.Navigate(dir & "TechnicalSupport.htm")
        End Select
    End Sub
    ''' <summary>
    ''' The layout uses fixed offsets from the form's outer size. For an 800×600 form: buttons at
    ''' x=10 and x=80, y=10; tree at (10,45), 180×500; browser at x=195, 570 wide, so its right edge
    ''' sits at 765.
    ''' </summary>
    Private Sub ArrangeControls()
        Dim xLeft, xtop As Integer
        Dim xW, xH As Integer

        xLeft = 10
        xtop = 10
        xW = 60
        xH = 25

        With Me
            .BackColor = Color.Tan
        End With
        With btPrevious
            .Left = xLeft
            .Top = xtop
            .Width = xW
            .Height = xH
        End With
        With btNext
            .Left = btPrevious.Right + 10
            .Top = xtop
            .Width = xW
            .Height = xH
        End With
        With TreeView1
            .Left = xLeft
            .Top = btPrevious.Bottom + 10
            .Width = 180
            ' Subtracting 100 leaves room for the button row, title bar and borders, since Height
            ' includes the window frame.
            .Height = Me.Height - 100
        End With
        With WebBrowser1
            .Left = TreeView1.Right + 5
            .Top = TreeView1.Top
            ' 230 is the tree's right edge (190) plus the 5 px gap and 35 px of right margin and
            ' frame.
            .Width = Me.Width - 230
            .Height = TreeView1.Height
        End With
    End Sub

    Private Sub frmHelp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateTreeview()
    End Sub

    Private Sub frmHelp_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Layout runs only here, so any control placed on the form keeps its designer position
        ' until the first Resize event.
        ArrangeControls()
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        BrowseHelp(e.Node.Text)
    End Sub

    Private Sub btPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPrevious.Click
        ' When there is no earlier page, GoBack returns False and nothing changes, so no guard is
        ' needed.
        WebBrowser1.GoBack()
    End Sub

    Private Sub btNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNext.Click
        ' GoForward behaves the same way when there is no later page.
        WebBrowser1.GoForward()
    End Sub
End Class
