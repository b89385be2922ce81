Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.Container

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If

        MyBase.Dispose(disposing)
    End Sub 'Dispose

    Friend WithEvents lbCatalogue As System.Windows.Forms.ListBox
    Friend WithEvents tbSearchString As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblArtist As System.Windows.Forms.Label
    Friend WithEvents tbTitle As System.Windows.Forms.TextBox
    Friend WithEvents tbArtist As System.Windows.Forms.TextBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button

#Region "Windows Form Designer generated code"
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbCatalogue = New System.Windows.Forms.ListBox
        Me.tbSearchString = New System.Windows.Forms.TextBox
        Me.btnSearch = New System.Windows.Forms.Button
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblArtist = New System.Windows.Forms.Label
        Me.tbTitle = New System.Windows.Forms.TextBox
        Me.tbArtist = New System.Windows.Forms.TextBox
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnDel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lbCatalogue
        '
        Me.lbCatalogue.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCatalogue.ItemHeight = 23
        Me.lbCatalogue.Location = New System.Drawing.Point(8, 88)
        Me.lbCatalogue.Name = "lbCatalogue"
        Me.lbCatalogue.Size = New System.Drawing.Size(360, 188)
        Me.lbCatalogue.TabIndex = 4
        '
        'tbSearchString
        '
        Me.tbSearchString.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSearchString.Location = New System.Drawing.Point(8, 288)
        Me.tbSearchString.Name = "tbSearchString"
        Me.tbSearchString.Size = New System.Drawing.Size(248, 30)
        Me.tbSearchString.TabIndex = 5
        Me.tbSearchString.Text = "Enter Search String"
        '
        'btnSearch
        '
        Me.btnSearch.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.Location = New System.Drawing.Point(264, 288)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(104, 32)
        Me.btnSearch.TabIndex = 6
        Me.btnSearch.Text = "Search"
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(8, 8)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(64, 24)
        Me.lblTitle.TabIndex = 7
        Me.lblTitle.Text = "Title:"
        '
        'lblArtist
        '
        Me.lblArtist.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArtist.Location = New System.Drawing.Point(8, 40)
        Me.lblArtist.Name = "lblArtist"
        Me.lblArtist.Size = New System.Drawing.Size(64, 24)
        Me.lblArtist.TabIndex = 8
        Me.lblArtist.Text = "Artist:"
        '
        'tbTitle
        '
        Me.tbTitle.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTitle.Location = New System.Drawing.Point(80, 8)
        Me.tbTitle.Name = "tbTitle"
        Me.tbTitle.Size = New System.Drawing.Size(184, 30)
        Me.tbTitle.TabIndex = 0
        Me.tbTitle.Text = ""
        '
        'tbArtist
        '
        Me.tbArtist.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbArtist.Location = New System.Drawing.Point(80, 48)
        Me.tbArtist.Name = "tbArtist"
        Me.tbArtist.Size = New System.Drawing.Size(184, 30)
        Me.tbArtist.TabIndex = 1
        Me.tbArtist.Text = ""
        '
        'btnAdd
        '
        Me.btnAdd.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.Location = New System.Drawing.Point(272, 8)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(96, 32)
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.Text = "Add"
        '
        'btnDel
        '
        Me.btnDel.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDel.Location = New System.Drawing.Point(272, 48)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(96, 32)
        Me.btnDel.TabIndex = 3
        Me.btnDel.Text = "Delete All"
        '
        'MainForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(376, 325)
        Me.Controls.Add(Me.btnDel)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.tbArtist)
        Me.Controls.Add(Me.tbTitle)
        Me.Controls.Add(Me.lblArtist)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.tbSearchString)
        Me.Controls.Add(Me.lbCatalogue)
        Me.Name = "MainForm"
        Me.Text = "CD Catalogue"
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
