<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VXPrint
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VXPrint))
        Me.PrintToolStrip = New System.Windows.Forms.ToolStrip()
        Me.TSBPrint = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSCZoom = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BuPageDown = New System.Windows.Forms.ToolStripButton()
        Me.LaPageNo = New System.Windows.Forms.ToolStripLabel()
        Me.BuPageUp = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBClose = New System.Windows.Forms.ToolStripButton()
        Me.PrintPreviewControl1 = New System.Windows.Forms.PrintPreviewControl()
        Me.aPrintDocument = New System.Drawing.Printing.PrintDocument()
        Me.APrintDialog = New System.Windows.Forms.PrintDialog()
        Me.PrintToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'PrintToolStrip
        '
        Me.PrintToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBPrint, Me.ToolStripSeparator1, Me.TSCZoom, Me.ToolStripSeparator2, Me.BuPageDown, Me.LaPageNo, Me.BuPageUp, Me.ToolStripSeparator3, Me.TSBClose})
        Me.PrintToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.PrintToolStrip.MinimumSize = New System.Drawing.Size(0, 40)
        Me.PrintToolStrip.Name = "PrintToolStrip"
        Me.PrintToolStrip.Size = New System.Drawing.Size(884, 40)
        Me.PrintToolStrip.TabIndex = 0
        Me.PrintToolStrip.Text = "ToolStrip1"
        '
        'TSBPrint
        '
        Me.TSBPrint.AutoSize = False
        Me.TSBPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBPrint.Image = My.Resources.Resources.Print
        Me.TSBPrint.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSBPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBPrint.Name = "TSBPrint"
        Me.TSBPrint.Size = New System.Drawing.Size(35, 35)
        Me.TSBPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 40)
        '
        'TSCZoom
        '
        Me.TSCZoom.Items.AddRange(New Object() {"25%", "50%", "100%", "150%", "200%", "500%"})
        Me.TSCZoom.Name = "TSCZoom"
        Me.TSCZoom.Size = New System.Drawing.Size(75, 40)
        Me.TSCZoom.Text = "100%"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 40)
        '
        'BuPageDown
        '
        Me.BuPageDown.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.BuPageDown.Enabled = False
        Me.BuPageDown.Image = CType(resources.GetObject("BuPageDown.Image"), System.Drawing.Image)
        Me.BuPageDown.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BuPageDown.Name = "BuPageDown"
        Me.BuPageDown.Size = New System.Drawing.Size(23, 37)
        Me.BuPageDown.Text = "<"
        '
        'LaPageNo
        '
        Me.LaPageNo.Name = "LaPageNo"
        Me.LaPageNo.Size = New System.Drawing.Size(36, 37)
        Me.LaPageNo.Text = "1 of 1"
        '
        'BuPageUp
        '
        Me.BuPageUp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.BuPageUp.Enabled = False
        Me.BuPageUp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BuPageUp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.BuPageUp.Name = "BuPageUp"
        Me.BuPageUp.Size = New System.Drawing.Size(23, 37)
        Me.BuPageUp.Text = ">"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 40)
        '
        'TSBClose
        '
        Me.TSBClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TSBClose.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TSBClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSBClose.Name = "TSBClose"
        Me.TSBClose.Size = New System.Drawing.Size(40, 37)
        Me.TSBClose.Text = "Close"
        Me.TSBClose.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'PrintPreviewControl1
        '
        Me.PrintPreviewControl1.AutoZoom = False
        Me.PrintPreviewControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PrintPreviewControl1.Document = Me.aPrintDocument
        Me.PrintPreviewControl1.Location = New System.Drawing.Point(0, 40)
        Me.PrintPreviewControl1.Name = "PrintPreviewControl1"
        Me.PrintPreviewControl1.Size = New System.Drawing.Size(884, 622)
        Me.PrintPreviewControl1.TabIndex = 1
        Me.PrintPreviewControl1.UseAntiAlias = True
        Me.PrintPreviewControl1.Zoom = 0.5500427715996579R
        '
        'aPrintDocument
        '
        Me.aPrintDocument.DocumentName = "Document"
        '
        'APrintDialog
        '
        Me.APrintDialog.AllowSomePages = True
        Me.APrintDialog.UseEXDialog = True
        '
        'VXPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 662)
        Me.Controls.Add(Me.PrintPreviewControl1)
        Me.Controls.Add(Me.PrintToolStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "VXPrint"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.PrintToolStrip.ResumeLayout(False)
        Me.PrintToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PrintToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents TSBPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSCZoom As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents aPrintDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSBClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents APrintDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents BuPageUp As System.Windows.Forms.ToolStripButton
    Friend WithEvents LaPageNo As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BuPageDown As System.Windows.Forms.ToolStripButton
End Class
