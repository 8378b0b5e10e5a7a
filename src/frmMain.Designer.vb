<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.txtGSID = New System.Windows.Forms.TextBox()
        Me.btnDisplayEnglish = New System.Windows.Forms.Button()
        Me.btnDisplayMetric = New System.Windows.Forms.Button()
        Me.btnGDB = New System.Windows.Forms.Button()
        Me.btnNGS = New System.Windows.Forms.Button()
        Me.btnAbout = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.toolTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'txtGSID
        '
        Me.txtGSID.Location = New System.Drawing.Point(7, 5)
        Me.txtGSID.Margin = New System.Windows.Forms.Padding(2)
        Me.txtGSID.Name = "txtGSID"
        Me.txtGSID.Size = New System.Drawing.Size(70, 20)
        Me.txtGSID.TabIndex = 0
        '
        'btnDisplayEnglish
        '
        Me.btnDisplayEnglish.DialogResult = System.Windows.Forms.DialogResult.No
        Me.btnDisplayEnglish.Location = New System.Drawing.Point(86, 5)
        Me.btnDisplayEnglish.Margin = New System.Windows.Forms.Padding(2)
        Me.btnDisplayEnglish.Name = "btnDisplayEnglish"
        Me.btnDisplayEnglish.Size = New System.Drawing.Size(50, 22)
        Me.btnDisplayEnglish.TabIndex = 1
        Me.btnDisplayEnglish.Text = "English"
        Me.toolTips.SetToolTip(Me.btnDisplayEnglish, "Open the PeldeMex English-Units data sheet specified by GSID in the text box.")
        Me.btnDisplayEnglish.UseVisualStyleBackColor = True
        '
        'btnDisplayMetric
        '
        Me.btnDisplayMetric.Location = New System.Drawing.Point(148, 5)
        Me.btnDisplayMetric.Margin = New System.Windows.Forms.Padding(2)
        Me.btnDisplayMetric.Name = "btnDisplayMetric"
        Me.btnDisplayMetric.Size = New System.Drawing.Size(50, 22)
        Me.btnDisplayMetric.TabIndex = 2
        Me.btnDisplayMetric.Text = "Metric"
        Me.toolTips.SetToolTip(Me.btnDisplayMetric, "Open the PeldeMex Metric-Units data sheet specified by GSID in the text box.")
        Me.btnDisplayMetric.UseVisualStyleBackColor = True
        '
        'btnGDB
        '
        Me.btnGDB.Location = New System.Drawing.Point(211, 5)
        Me.btnGDB.Margin = New System.Windows.Forms.Padding(2)
        Me.btnGDB.Name = "btnGDB"
        Me.btnGDB.Size = New System.Drawing.Size(50, 22)
        Me.btnGDB.TabIndex = 3
        Me.btnGDB.Text = "GDB"
        Me.toolTips.SetToolTip(Me.btnGDB, "Open the Geodetic Database data access page in the default browser.")
        Me.btnGDB.UseVisualStyleBackColor = True
        '
        'btnNGS
        '
        Me.btnNGS.Location = New System.Drawing.Point(273, 5)
        Me.btnNGS.Margin = New System.Windows.Forms.Padding(2)
        Me.btnNGS.Name = "btnNGS"
        Me.btnNGS.Size = New System.Drawing.Size(50, 22)
        Me.btnNGS.TabIndex = 4
        Me.btnNGS.Text = "NGS"
        Me.toolTips.SetToolTip(Me.btnNGS, "Open the NGS data sheet specified by ACRN in the text box.")
        Me.btnNGS.UseVisualStyleBackColor = True
        '
        'btnAbout
        '
        Me.btnAbout.Location = New System.Drawing.Point(335, 5)
        Me.btnAbout.Margin = New System.Windows.Forms.Padding(2)
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.Size = New System.Drawing.Size(50, 22)
        Me.btnAbout.TabIndex = 5
        Me.btnAbout.Text = "About"
        Me.btnAbout.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(398, 5)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(2)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(50, 22)
        Me.btnExit.TabIndex = 6
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(454, 31)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnAbout)
        Me.Controls.Add(Me.btnNGS)
        Me.Controls.Add(Me.btnGDB)
        Me.Controls.Add(Me.btnDisplayMetric)
        Me.Controls.Add(Me.btnDisplayEnglish)
        Me.Controls.Add(Me.txtGSID)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(2, 2)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Open a Data Sheet by PeldeMex GSID or NGS ACRN"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtGSID As System.Windows.Forms.TextBox
    Friend WithEvents btnDisplayEnglish As System.Windows.Forms.Button
    Friend WithEvents btnDisplayMetric As System.Windows.Forms.Button
    Friend WithEvents btnGDB As System.Windows.Forms.Button
    Friend WithEvents btnNGS As System.Windows.Forms.Button
    Friend WithEvents btnAbout As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents toolTips As System.Windows.Forms.ToolTip

End Class
