<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits MicroFour.StrataFrame.UI.Windows.Forms.StandardForm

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
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.txtRCBeforeSave = New MicroFour.StrataFrame.UI.Windows.Forms.Textbox
        Me.Label3 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.txtCRIBeforeSave = New MicroFour.StrataFrame.UI.Windows.Forms.Textbox
        Me.Label2 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.Label7 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.txtRCAfterRestore = New MicroFour.StrataFrame.UI.Windows.Forms.Textbox
        Me.Label8 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.txtCRIAfterRestore = New MicroFour.StrataFrame.UI.Windows.Forms.Textbox
        Me.Label9 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.Label10 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.txtRCAfterUndo = New MicroFour.StrataFrame.UI.Windows.Forms.Textbox
        Me.Label11 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.txtCRIAfterUndo = New MicroFour.StrataFrame.UI.Windows.Forms.Textbox
        Me.Label12 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.btnRunWithRestore = New MicroFour.StrataFrame.UI.Windows.Forms.Button
        Me.Customer1 = New CurrentRowIndexTest.Customer(Me.components)
        Me.btnRunWithoutRestore = New MicroFour.StrataFrame.UI.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.IgnoreManageReadOnlyState = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.ParentContainer = Me
        Me.Label1.Size = New System.Drawing.Size(168, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = " After SaveCurrentRowIndex"
        '
        'txtRCBeforeSave
        '
        Me.txtRCBeforeSave.BindingEditable = True
        Me.txtRCBeforeSave.BusinessObjectEvaluated = True
        Me.txtRCBeforeSave.Location = New System.Drawing.Point(150, 61)
        Me.txtRCBeforeSave.Name = "txtRCBeforeSave"
        Me.txtRCBeforeSave.Size = New System.Drawing.Size(100, 20)
        Me.txtRCBeforeSave.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.IgnoreManageReadOnlyState = True
        Me.Label3.Location = New System.Drawing.Point(67, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.ParentContainer = Me
        Me.Label3.Size = New System.Drawing.Size(76, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Record Count:"
        '
        'txtCRIBeforeSave
        '
        Me.txtCRIBeforeSave.BindingEditable = True
        Me.txtCRIBeforeSave.BusinessObjectEvaluated = True
        Me.txtCRIBeforeSave.Location = New System.Drawing.Point(150, 35)
        Me.txtCRIBeforeSave.Name = "txtCRIBeforeSave"
        Me.txtCRIBeforeSave.Size = New System.Drawing.Size(100, 20)
        Me.txtCRIBeforeSave.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.IgnoreManageReadOnlyState = True
        Me.Label2.Location = New System.Drawing.Point(54, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.ParentContainer = Me
        Me.Label2.Size = New System.Drawing.Size(89, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "CurrentRowIndex"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.IgnoreManageReadOnlyState = True
        Me.Label7.Location = New System.Drawing.Point(12, 87)
        Me.Label7.Name = "Label7"
        Me.Label7.ParentContainer = Me
        Me.Label7.Size = New System.Drawing.Size(179, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "After RestoreCurrentRowIndex"
        '
        'txtRCAfterRestore
        '
        Me.txtRCAfterRestore.BindingEditable = True
        Me.txtRCAfterRestore.BusinessObjectEvaluated = True
        Me.txtRCAfterRestore.Location = New System.Drawing.Point(149, 139)
        Me.txtRCAfterRestore.Name = "txtRCAfterRestore"
        Me.txtRCAfterRestore.Size = New System.Drawing.Size(100, 20)
        Me.txtRCAfterRestore.TabIndex = 18
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.IgnoreManageReadOnlyState = True
        Me.Label8.Location = New System.Drawing.Point(66, 139)
        Me.Label8.Name = "Label8"
        Me.Label8.ParentContainer = Me
        Me.Label8.Size = New System.Drawing.Size(76, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Record Count:"
        '
        'txtCRIAfterRestore
        '
        Me.txtCRIAfterRestore.BindingEditable = True
        Me.txtCRIAfterRestore.BusinessObjectEvaluated = True
        Me.txtCRIAfterRestore.Location = New System.Drawing.Point(149, 113)
        Me.txtCRIAfterRestore.Name = "txtCRIAfterRestore"
        Me.txtCRIAfterRestore.Size = New System.Drawing.Size(100, 20)
        Me.txtCRIAfterRestore.TabIndex = 16
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.IgnoreManageReadOnlyState = True
        Me.Label9.Location = New System.Drawing.Point(53, 113)
        Me.Label9.Name = "Label9"
        Me.Label9.ParentContainer = Me
        Me.Label9.Size = New System.Drawing.Size(89, 13)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "CurrentRowIndex"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.IgnoreManageReadOnlyState = True
        Me.Label10.Location = New System.Drawing.Point(12, 165)
        Me.Label10.Name = "Label10"
        Me.Label10.ParentContainer = Me
        Me.Label10.Size = New System.Drawing.Size(134, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "After UndoCurrentRow"
        '
        'txtRCAfterUndo
        '
        Me.txtRCAfterUndo.BindingEditable = True
        Me.txtRCAfterUndo.BusinessObjectEvaluated = True
        Me.txtRCAfterUndo.Location = New System.Drawing.Point(149, 217)
        Me.txtRCAfterUndo.Name = "txtRCAfterUndo"
        Me.txtRCAfterUndo.Size = New System.Drawing.Size(100, 20)
        Me.txtRCAfterUndo.TabIndex = 23
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.IgnoreManageReadOnlyState = True
        Me.Label11.Location = New System.Drawing.Point(66, 217)
        Me.Label11.Name = "Label11"
        Me.Label11.ParentContainer = Me
        Me.Label11.Size = New System.Drawing.Size(76, 13)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Record Count:"
        '
        'txtCRIAfterUndo
        '
        Me.txtCRIAfterUndo.BindingEditable = True
        Me.txtCRIAfterUndo.BusinessObjectEvaluated = True
        Me.txtCRIAfterUndo.Location = New System.Drawing.Point(149, 191)
        Me.txtCRIAfterUndo.Name = "txtCRIAfterUndo"
        Me.txtCRIAfterUndo.Size = New System.Drawing.Size(100, 20)
        Me.txtCRIAfterUndo.TabIndex = 21
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.IgnoreManageReadOnlyState = True
        Me.Label12.Location = New System.Drawing.Point(53, 191)
        Me.Label12.Name = "Label12"
        Me.Label12.ParentContainer = Me
        Me.Label12.Size = New System.Drawing.Size(89, 13)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "CurrentRowIndex"
        '
        'btnRunWithRestore
        '
        Me.btnRunWithRestore.Location = New System.Drawing.Point(42, 255)
        Me.btnRunWithRestore.Name = "btnRunWithRestore"
        Me.btnRunWithRestore.ParentContainer = Me
        Me.btnRunWithRestore.Size = New System.Drawing.Size(75, 37)
        Me.btnRunWithRestore.TabIndex = 24
        Me.btnRunWithRestore.Text = "Run With Restore"
        '
        'Customer1
        '
        Me.Customer1.ParentContainer = Me
        Me.Customer1.SynchronizingObject = Me
        '
        'btnRunWithoutRestore
        '
        Me.btnRunWithoutRestore.Location = New System.Drawing.Point(190, 255)
        Me.btnRunWithoutRestore.Name = "btnRunWithoutRestore"
        Me.btnRunWithoutRestore.ParentContainer = Me
        Me.btnRunWithoutRestore.Size = New System.Drawing.Size(75, 37)
        Me.btnRunWithoutRestore.TabIndex = 25
        Me.btnRunWithoutRestore.Text = "Run Without Restore"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(306, 319)
        Me.Controls.Add(Me.btnRunWithoutRestore)
        Me.Controls.Add(Me.btnRunWithRestore)
        Me.Controls.Add(Me.txtRCAfterUndo)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtCRIAfterUndo)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtRCAfterRestore)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtCRIAfterRestore)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtRCBeforeSave)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtCRIBeforeSave)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.PrimaryBusinessObject = Me.Customer1
        Me.Text = "Form1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents btnRunWithRestore As MicroFour.StrataFrame.UI.Windows.Forms.Button
    Friend WithEvents txtRCAfterUndo As MicroFour.StrataFrame.UI.Windows.Forms.Textbox
    Friend WithEvents Label11 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents txtCRIAfterUndo As MicroFour.StrataFrame.UI.Windows.Forms.Textbox
    Friend WithEvents Label12 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents Label10 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents txtRCAfterRestore As MicroFour.StrataFrame.UI.Windows.Forms.Textbox
    Friend WithEvents Label8 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents txtCRIAfterRestore As MicroFour.StrataFrame.UI.Windows.Forms.Textbox
    Friend WithEvents Label9 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents Label7 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents txtRCBeforeSave As MicroFour.StrataFrame.UI.Windows.Forms.Textbox
    Friend WithEvents Label3 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents txtCRIBeforeSave As MicroFour.StrataFrame.UI.Windows.Forms.Textbox
    Friend WithEvents Label2 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents Customer1 As Customer
    Friend WithEvents btnRunWithoutRestore As MicroFour.StrataFrame.UI.Windows.Forms.Button

End Class
