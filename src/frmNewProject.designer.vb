<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewProject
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
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtProjectTitle = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSaveTo = New DevExpress.XtraEditors.TextEdit()
        Me.btnBrowseSaveTo = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSolutionPath = New DevExpress.XtraEditors.TextEdit()
        Me.btnBrowseSolution = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 15)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Text = "Project title:"
        '
        'txtProjectTitle
        '
        Me.txtProjectTitle.Location = New System.Drawing.Point(130, 12)
        Me.txtProjectTitle.Name = "txtProjectTitle"
        Me.txtProjectTitle.Size = New System.Drawing.Size(300, 20)
        Me.txtProjectTitle.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 45)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Text = "Project file:"
        '
        'txtSaveTo
        '
        Me.txtSaveTo.Location = New System.Drawing.Point(130, 42)
        Me.txtSaveTo.Name = "txtSaveTo"
        Me.txtSaveTo.Size = New System.Drawing.Size(300, 20)
        Me.txtSaveTo.TabIndex = 1
        '
        'btnBrowseSaveTo
        '
        Me.btnBrowseSaveTo.Location = New System.Drawing.Point(436, 41)
        Me.btnBrowseSaveTo.Name = "btnBrowseSaveTo"
        Me.btnBrowseSaveTo.Size = New System.Drawing.Size(30, 22)
        Me.btnBrowseSaveTo.TabIndex = 2
        Me.btnBrowseSaveTo.Text = "..."
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 75)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Text = "Solution (.vbproj):"
        '
        'txtSolutionPath
        '
        Me.txtSolutionPath.Location = New System.Drawing.Point(130, 72)
        Me.txtSolutionPath.Name = "txtSolutionPath"
        Me.txtSolutionPath.Size = New System.Drawing.Size(300, 20)
        Me.txtSolutionPath.TabIndex = 3
        '
        'btnBrowseSolution
        '
        Me.btnBrowseSolution.Location = New System.Drawing.Point(436, 71)
        Me.btnBrowseSolution.Name = "btnBrowseSolution"
        Me.btnBrowseSolution.Size = New System.Drawing.Size(30, 22)
        Me.btnBrowseSolution.TabIndex = 4
        Me.btnBrowseSolution.Text = "..."
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(310, 110)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(391, 110)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        '
        'frmNewProject
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(478, 145)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtProjectTitle)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.txtSaveTo)
        Me.Controls.Add(Me.btnBrowseSaveTo)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.txtSolutionPath)
        Me.Controls.Add(Me.btnBrowseSolution)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNewProject"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "New Project"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtProjectTitle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSaveTo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnBrowseSaveTo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSolutionPath As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnBrowseSolution As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
End Class
