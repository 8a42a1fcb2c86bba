<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmColumnFields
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
        Me.txtColumnName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDataType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDataLength = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescription = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRelatedColumn = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAutoIncrease = New DevExpress.XtraEditors.TextEdit()
        Me.chkPrimaryKey = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAllowNulls = New DevExpress.XtraEditors.CheckEdit()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.chkPrimaryKey.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAllowNulls.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 15)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Text = "Column name:"
        '
        'txtColumnName
        '
        Me.txtColumnName.Location = New System.Drawing.Point(100, 12)
        Me.txtColumnName.Name = "txtColumnName"
        Me.txtColumnName.Size = New System.Drawing.Size(250, 20)
        Me.txtColumnName.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 45)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Text = "Data type:"
        '
        'txtDataType
        '
        Me.txtDataType.Location = New System.Drawing.Point(100, 42)
        Me.txtDataType.Name = "txtDataType"
        Me.txtDataType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDataType.Properties.Items.AddRange(New Object() {"bigint", "binary", "bit", "char", "datetime", "decimal", "float", "image", "int", "money", "nchar", "ntext", "numeric", "real", "smalldatetime", "smallint", "smallmoney", "sql_variant", "sysname", "text", "timestamp", "tinyint", "uniqueidentifier", "varbinary", "varchar", "xml"})
        Me.txtDataType.Size = New System.Drawing.Size(250, 20)
        Me.txtDataType.TabIndex = 1
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 75)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Text = "Length:"
        '
        'txtDataLength
        '
        Me.txtDataLength.Location = New System.Drawing.Point(100, 72)
        Me.txtDataLength.Name = "txtDataLength"
        Me.txtDataLength.Size = New System.Drawing.Size(250, 20)
        Me.txtDataLength.TabIndex = 2
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(12, 105)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Text = "Description:"
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(100, 102)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(250, 20)
        Me.txtDescription.TabIndex = 3
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(12, 135)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Text = "Related column:"
        '
        'txtRelatedColumn
        '
        Me.txtRelatedColumn.Location = New System.Drawing.Point(100, 132)
        Me.txtRelatedColumn.Name = "txtRelatedColumn"
        Me.txtRelatedColumn.Size = New System.Drawing.Size(250, 20)
        Me.txtRelatedColumn.TabIndex = 4
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(12, 165)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Text = "Auto increase:"
        '
        'txtAutoIncrease
        '
        Me.txtAutoIncrease.Location = New System.Drawing.Point(100, 162)
        Me.txtAutoIncrease.Name = "txtAutoIncrease"
        Me.txtAutoIncrease.Size = New System.Drawing.Size(250, 20)
        Me.txtAutoIncrease.TabIndex = 5
        '
        'chkPrimaryKey
        '
        Me.chkPrimaryKey.Location = New System.Drawing.Point(100, 192)
        Me.chkPrimaryKey.Name = "chkPrimaryKey"
        Me.chkPrimaryKey.Properties.Caption = "Primary key"
        Me.chkPrimaryKey.Size = New System.Drawing.Size(110, 19)
        Me.chkPrimaryKey.TabIndex = 6
        '
        'chkAllowNulls
        '
        Me.chkAllowNulls.Location = New System.Drawing.Point(220, 192)
        Me.chkAllowNulls.Name = "chkAllowNulls"
        Me.chkAllowNulls.Properties.Caption = "Allows nulls"
        Me.chkAllowNulls.Size = New System.Drawing.Size(110, 19)
        Me.chkAllowNulls.TabIndex = 7
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(194, 227)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 8
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(275, 227)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "Cancel"
        '
        'frmColumnFields
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(362, 262)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtColumnName)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.txtDataType)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.txtDataLength)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.txtRelatedColumn)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.txtAutoIncrease)
        Me.Controls.Add(Me.chkPrimaryKey)
        Me.Controls.Add(Me.chkAllowNulls)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmColumnFields"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Column"
        CType(Me.chkPrimaryKey.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAllowNulls.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtColumnName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDataType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDataLength As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDescription As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRelatedColumn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAutoIncrease As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkPrimaryKey As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAllowNulls As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
End Class
