Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents AxrmpBrowser1 As AxgalbeTix.AxrmpBrowser
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents FileMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents PrintMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents DynamicControlExampleMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents SeparatorMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents ExitMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents StyleSheetMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents SansSerifMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents SerifMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents OptionsMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents AllowSelectionMenuItem As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.AxrmpBrowser1 = New AxgalbeTix.AxrmpBrowser
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.FileMenuItem = New System.Windows.Forms.MenuItem
        Me.PrintMenuItem = New System.Windows.Forms.MenuItem
        Me.DynamicControlExampleMenuItem = New System.Windows.Forms.MenuItem
        Me.SeparatorMenuItem = New System.Windows.Forms.MenuItem
        Me.ExitMenuItem = New System.Windows.Forms.MenuItem
        Me.StyleSheetMenuItem = New System.Windows.Forms.MenuItem
        Me.SansSerifMenuItem = New System.Windows.Forms.MenuItem
        Me.SerifMenuItem = New System.Windows.Forms.MenuItem
        Me.OptionsMenuItem = New System.Windows.Forms.MenuItem
        Me.AllowSelectionMenuItem = New System.Windows.Forms.MenuItem
        CType(Me.AxrmpBrowser1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AxrmpBrowser1
        '
        Me.AxrmpBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxrmpBrowser1.Enabled = True
        Me.AxrmpBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.AxrmpBrowser1.Name = "AxrmpBrowser1"
        Me.AxrmpBrowser1.OcxState = CType(resources.GetObject("AxrmpBrowser1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxrmpBrowser1.Size = New System.Drawing.Size(576, 558)
        Me.AxrmpBrowser1.TabIndex = 0
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.FileMenuItem, Me.StyleSheetMenuItem, Me.OptionsMenuItem})
        '
        'FileMenuItem
        '
        Me.FileMenuItem.Index = 0
        Me.FileMenuItem.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.PrintMenuItem, Me.DynamicControlExampleMenuItem, Me.SeparatorMenuItem, Me.ExitMenuItem})
        Me.FileMenuItem.Text = "&File"
        '
        'PrintMenuItem
        '
        Me.PrintMenuItem.Index = 0
        Me.PrintMenuItem.Text = "&Print"
        '
        'DynamicControlExampleMenuItem
        '
        Me.DynamicControlExampleMenuItem.Index = 1
        Me.DynamicControlExampleMenuItem.Text = "&Dynamic Control Example"
        '
        'SeparatorMenuItem
        '
        Me.SeparatorMenuItem.Index = 2
        Me.SeparatorMenuItem.Text = "-"
        '
        'ExitMenuItem
        '
        Me.ExitMenuItem.Index = 3
        Me.ExitMenuItem.Text = "E&xit"
        '
        'StyleSheetMenuItem
        '
        Me.StyleSheetMenuItem.Index = 1
        Me.StyleSheetMenuItem.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SansSerifMenuItem, Me.SerifMenuItem})
        Me.StyleSheetMenuItem.Text = "Style Sheet"
        '
        'SansSerifMenuItem
        '
        Me.SansSerifMenuItem.Index = 0
        Me.SansSerifMenuItem.Text = "Sans-Serif"
        '
        'SerifMenuItem
        '
        Me.SerifMenuItem.Index = 1
        Me.SerifMenuItem.Text = "Serif"
        '
        'OptionsMenuItem
        '
        Me.OptionsMenuItem.Index = 2
        Me.OptionsMenuItem.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.AllowSelectionMenuItem})
        Me.OptionsMenuItem.Text = "Options"
        '
        'AllowSelectionMenuItem
        '
        Me.AllowSelectionMenuItem.Checked = True
        Me.AllowSelectionMenuItem.Index = 0
        Me.AllowSelectionMenuItem.Text = "Allow Selection"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(576, 558)
        Me.Controls.Add(Me.AxrmpBrowser1)
        Me.Menu = Me.MainMenu1
        Me.Name = "Form1"
        Me.Text = "Viewer Example - Mouse Events Enabled"
        CType(Me.AxrmpBrowser1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
