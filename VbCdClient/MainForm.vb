Imports System.Runtime.Remoting
Imports com.ixrivik.janet
Imports javax.ejb
Imports javax.rmi
Imports org.jboss.docs.cmp.cd.interfaces

Partial Public Class MainForm

    Private cdCollection As CDCollection
    ''' <summary>
    ''' Shared; Load sets it past the highest id already stored, so a new disc never takes a stored id.
    ''' </summary>
    Private Shared id As Integer

    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New MainForm())
    End Sub 'Main

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The channels in this file must be set up before the lookup below makes its first
        ' remote call.
        RemotingConfiguration.Configure("remoting_http.config")

        Dim jndiContext As New JNDIContext()
        jndiContext.setProperty("java.naming.factory.url.pkgs", "org.jboss.naming:org.jnp.interfaces")

        Dim home As CDCollectionHome = CType(jndiContext.Lookup("org.jboss.docs.cmp.cd.interfaces.CDCollectionHome", "cd/CDCollection"), CDCollectionHome)

        ' Every button handler calls this instance. If Load fails, it stays Nothing.
        cdCollection = home.create()

        ' number new discs on from those already stored
        Dim c As CD
        For Each c In cdCollection.findAll()
            id = Math.Max(id, c.getId() + 1)
        Next
    End Sub

    Private Sub search(ByVal searchString As String)
        ' clear listbox
        lbCatalogue.Items.Clear()

        ' show wait cursor
        Cursor.Current = Cursors.WaitCursor
        ' ask the collection for all cds matching the search string and add them to listbox
        Dim cds() As CD = cdCollection.lookupInAnyField(searchString)

        ' Redraw is held until all results are added, so the list paints once.
        lbCatalogue.BeginUpdate()
        Dim c As CD
        For Each c In cds
            lbCatalogue.Items.Add(c.getTitle() + "," + c.getArtist())
        Next
        lbCatalogue.EndUpdate()

        ' default cursor
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub add(ByVal titleString As String, ByVal artistString As String)

        ' add a cd
        cdCollection.addCd(id, titleString, artistString, "", "")
        MsgBox("Added artist successfully to the database!", MsgBoxStyle.OKOnly, "CD Catalogue")

        ' increment
        id += 1
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        search(tbSearchString.Text)
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        add(tbTitle.Text, tbArtist.Text)
    End Sub

    Private Sub MainForm_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Releases the server-side instance created in MainForm_Load, if Load got that far.
        If cdCollection IsNot Nothing Then cdCollection.remove()
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        cdCollection.deleteAll()
        MsgBox("Deleted all artists from the database!", MsgBoxStyle.OKOnly, "CD Catalogue")
    End Sub

End Class
