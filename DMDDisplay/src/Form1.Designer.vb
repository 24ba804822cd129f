Partial Class Form1
#Region "Windows Form Designer generated code "
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Public WithEvents CommandChecker As System.Windows.Forms.Button
    Public WithEvents DDC1100Ctrl1 As AxDDC1100CTRLLib.AxDDC1100Ctrl
    Public WithEvents CommandTI As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.CommandChecker = New System.Windows.Forms.Button
        Me.DDC1100Ctrl1 = New AxDDC1100CTRLLib.AxDDC1100Ctrl
        Me.CommandTI = New System.Windows.Forms.Button
        CType(Me.DDC1100Ctrl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CommandChecker
        '
        Me.CommandChecker.BackColor = System.Drawing.SystemColors.Control
        Me.CommandChecker.Cursor = System.Windows.Forms.Cursors.Default
        Me.CommandChecker.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandChecker.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CommandChecker.Location = New System.Drawing.Point(192, 72)
        Me.CommandChecker.Name = "CommandChecker"
        Me.CommandChecker.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CommandChecker.Size = New System.Drawing.Size(73, 33)
        Me.CommandChecker.TabIndex = 1
        Me.CommandChecker.Text = "Checker"
        '
        'DDC1100Ctrl1
        '
        Me.DDC1100Ctrl1.Enabled = True
        Me.DDC1100Ctrl1.Location = New System.Drawing.Point(40, 112)
        Me.DDC1100Ctrl1.Name = "DDC1100Ctrl1"
        Me.DDC1100Ctrl1.OcxState = CType(resources.GetObject("DDC1100Ctrl1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.DDC1100Ctrl1.Size = New System.Drawing.Size(81, 49)
        Me.DDC1100Ctrl1.TabIndex = 2
        '
        'CommandTI
        '
        Me.CommandTI.BackColor = System.Drawing.SystemColors.Control
        Me.CommandTI.Cursor = System.Windows.Forms.Cursors.Default
        Me.CommandTI.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CommandTI.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CommandTI.Location = New System.Drawing.Point(192, 24)
        Me.CommandTI.Name = "CommandTI"
        Me.CommandTI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CommandTI.Size = New System.Drawing.Size(73, 33)
        Me.CommandTI.TabIndex = 0
        Me.CommandTI.Text = "TILogo"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(312, 206)
        Me.Controls.Add(Me.CommandChecker)
        Me.Controls.Add(Me.DDC1100Ctrl1)
        Me.Controls.Add(Me.CommandTI)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(4, 30)
        Me.Name = "Form1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DMD Display"
        CType(Me.DDC1100Ctrl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
