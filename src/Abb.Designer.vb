<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Abb
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Abb))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FichierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.QuitterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AffichageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TéléchargerUneSérieDeFichiesSurLeWebToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TéléchargerLeCibleDeTousLesLienDansUnPageWebToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TéléchargerTousLesLiensDansUnFichierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AProposToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ApropToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AttentionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MultiPageLoadingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FichierToolStripMenuItem, Me.AffichageToolStripMenuItem, Me.AProposToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(916, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FichierToolStripMenuItem
        '
        Me.FichierToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QuitterToolStripMenuItem})
        Me.FichierToolStripMenuItem.Name = "FichierToolStripMenuItem"
        Me.FichierToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.FichierToolStripMenuItem.Text = "fichier"
        '
        'QuitterToolStripMenuItem
        '
        Me.QuitterToolStripMenuItem.Image = My.Resources.Resources.Weapons1
        Me.QuitterToolStripMenuItem.Name = "QuitterToolStripMenuItem"
        Me.QuitterToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.QuitterToolStripMenuItem.Text = "Quitter"
        '
        'AffichageToolStripMenuItem
        '
        Me.AffichageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TéléchargerUneSérieDeFichiesSurLeWebToolStripMenuItem, Me.TéléchargerLeCibleDeTousLesLienDansUnPageWebToolStripMenuItem, Me.TéléchargerTousLesLiensDansUnFichierToolStripMenuItem})
        Me.AffichageToolStripMenuItem.Name = "AffichageToolStripMenuItem"
        Me.AffichageToolStripMenuItem.Size = New System.Drawing.Size(38, 20)
        Me.AffichageToolStripMenuItem.Text = "utils"
        '
        'TéléchargerUneSérieDeFichiesSurLeWebToolStripMenuItem
        '
        Me.TéléchargerUneSérieDeFichiesSurLeWebToolStripMenuItem.Image = My.Resources.Resources.CRDFLE06
        Me.TéléchargerUneSérieDeFichiesSurLeWebToolStripMenuItem.Name = "TéléchargerUneSérieDeFichiesSurLeWebToolStripMenuItem"
        Me.TéléchargerUneSérieDeFichiesSurLeWebToolStripMenuItem.Size = New System.Drawing.Size(336, 22)
        Me.TéléchargerUneSérieDeFichiesSurLeWebToolStripMenuItem.Text = "Télécharger une série de fichies sur le web"
        '
        'TéléchargerLeCibleDeTousLesLienDansUnPageWebToolStripMenuItem
        '
        Me.TéléchargerLeCibleDeTousLesLienDansUnPageWebToolStripMenuItem.Image = My.Resources.Resources.AltInBox3
        Me.TéléchargerLeCibleDeTousLesLienDansUnPageWebToolStripMenuItem.Name = "TéléchargerLeCibleDeTousLesLienDansUnPageWebToolStripMenuItem"
        Me.TéléchargerLeCibleDeTousLesLienDansUnPageWebToolStripMenuItem.Size = New System.Drawing.Size(336, 22)
        Me.TéléchargerLeCibleDeTousLesLienDansUnPageWebToolStripMenuItem.Text = "Télécharger le cible de tous les liens dans un page web"
        '
        'TéléchargerTousLesLiensDansUnFichierToolStripMenuItem
        '
        Me.TéléchargerTousLesLiensDansUnFichierToolStripMenuItem.Image = My.Resources.Resources.BOOK06
        Me.TéléchargerTousLesLiensDansUnFichierToolStripMenuItem.Name = "TéléchargerTousLesLiensDansUnFichierToolStripMenuItem"
        Me.TéléchargerTousLesLiensDansUnFichierToolStripMenuItem.Size = New System.Drawing.Size(336, 22)
        Me.TéléchargerTousLesLiensDansUnFichierToolStripMenuItem.Text = "Télécharger tous les liens dans un fichier"
        '
        'AProposToolStripMenuItem
        '
        Me.AProposToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ApropToolStripMenuItem, Me.AttentionToolStripMenuItem})
        Me.AProposToolStripMenuItem.Name = "AProposToolStripMenuItem"
        Me.AProposToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.AProposToolStripMenuItem.Text = "A propos"
        '
        'ApropToolStripMenuItem
        '
        Me.ApropToolStripMenuItem.Name = "ApropToolStripMenuItem"
        Me.ApropToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.ApropToolStripMenuItem.Text = "Aprop"
        '
        'AttentionToolStripMenuItem
        '
        Me.AttentionToolStripMenuItem.Image = My.Resources.Resources.W95MBX03
        Me.AttentionToolStripMenuItem.Name = "AttentionToolStripMenuItem"
        Me.AttentionToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.AttentionToolStripMenuItem.Text = "Attention"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MultiPageLoadingToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'MultiPageLoadingToolStripMenuItem
        '
        Me.MultiPageLoadingToolStripMenuItem.Image = My.Resources.Resources.HELP
        Me.MultiPageLoadingToolStripMenuItem.Name = "MultiPageLoadingToolStripMenuItem"
        Me.MultiPageLoadingToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.MultiPageLoadingToolStripMenuItem.Text = "MultiPageLoading"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(585, 4)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(72, 17)
        Me.RadioButton1.TabIndex = 3
        Me.RadioButton1.Text = "Français"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Location = New System.Drawing.Point(665, 4)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(58, 17)
        Me.RadioButton2.TabIndex = 4
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "English"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton3.Location = New System.Drawing.Point(729, 4)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(55, 17)
        Me.RadioButton3.TabIndex = 6
        Me.RadioButton3.Text = "عربي"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'Abb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(916, 503)
        Me.Controls.Add(Me.RadioButton3)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Abb"
        Me.Text = "Abb"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FichierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AffichageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TéléchargerUneSérieDeFichiesSurLeWebToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TéléchargerLeCibleDeTousLesLienDansUnPageWebToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TéléchargerTousLesLiensDansUnFichierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AProposToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MultiPageLoadingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents ApropToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AttentionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuitterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
