<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btnWrite As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblMonitor0 As System.Windows.Forms.Label
    Friend WithEvents txtWrite0 As System.Windows.Forms.TextBox
    Friend WithEvents txtWrite1 As System.Windows.Forms.TextBox
    Friend WithEvents txtWrite2 As System.Windows.Forms.TextBox
    Friend WithEvents txtWrite3 As System.Windows.Forms.TextBox
    Friend WithEvents lblMonitor1 As System.Windows.Forms.Label
    Friend WithEvents lblMonitor2 As System.Windows.Forms.Label
    Friend WithEvents lblMonitor3 As System.Windows.Forms.Label
    Friend WithEvents lblResult0 As System.Windows.Forms.Label
    Friend WithEvents lblResult1 As System.Windows.Forms.Label
    Friend WithEvents lblResult2 As System.Windows.Forms.Label
    Friend WithEvents lblResult3 As System.Windows.Forms.Label
    Friend WithEvents AxEng1 As AxFAENGINELib6.AxEng

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.btnWrite = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtWrite0 = New System.Windows.Forms.TextBox
        Me.txtWrite1 = New System.Windows.Forms.TextBox
        Me.txtWrite2 = New System.Windows.Forms.TextBox
        Me.txtWrite3 = New System.Windows.Forms.TextBox
        Me.lblMonitor0 = New System.Windows.Forms.Label
        Me.lblMonitor1 = New System.Windows.Forms.Label
        Me.lblMonitor2 = New System.Windows.Forms.Label
        Me.lblMonitor3 = New System.Windows.Forms.Label
        Me.lblResult0 = New System.Windows.Forms.Label
        Me.lblResult1 = New System.Windows.Forms.Label
        Me.lblResult2 = New System.Windows.Forms.Label
        Me.lblResult3 = New System.Windows.Forms.Label
        Me.AxEng1 = New AxFAENGINELib6.AxEng
        CType(Me.AxEng1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnWrite
        '
        Me.btnWrite.Location = New System.Drawing.Point(96, 24)
        Me.btnWrite.Name = "btnWrite"
        Me.btnWrite.Size = New System.Drawing.Size(72, 24)
        Me.btnWrite.TabIndex = 0
        Me.btnWrite.Text = "WriteVal"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "U01.F01.T01"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "U01.F01.T02"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "U01.F01.T03"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "U01.F01.T04"
        '
        'txtWrite0
        '
        Me.txtWrite0.Location = New System.Drawing.Point(96, 56)
        Me.txtWrite0.Name = "txtWrite0"
        Me.txtWrite0.Size = New System.Drawing.Size(72, 19)
        Me.txtWrite0.TabIndex = 6
        Me.txtWrite0.Text = "0"
        '
        'txtWrite1
        '
        Me.txtWrite1.Location = New System.Drawing.Point(96, 80)
        Me.txtWrite1.Name = "txtWrite1"
        Me.txtWrite1.Size = New System.Drawing.Size(72, 19)
        Me.txtWrite1.TabIndex = 7
        Me.txtWrite1.Text = "0"
        '
        'txtWrite2
        '
        Me.txtWrite2.Location = New System.Drawing.Point(96, 104)
        Me.txtWrite2.Name = "txtWrite2"
        Me.txtWrite2.Size = New System.Drawing.Size(72, 19)
        Me.txtWrite2.TabIndex = 8
        Me.txtWrite2.Text = "0"
        '
        'txtWrite3
        '
        Me.txtWrite3.Location = New System.Drawing.Point(96, 128)
        Me.txtWrite3.Name = "txtWrite3"
        Me.txtWrite3.Size = New System.Drawing.Size(72, 19)
        Me.txtWrite3.TabIndex = 9
        Me.txtWrite3.Text = "0"
        '
        'lblMonitor0
        '
        Me.lblMonitor0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonitor0.Location = New System.Drawing.Point(176, 56)
        Me.lblMonitor0.Name = "lblMonitor0"
        Me.lblMonitor0.Size = New System.Drawing.Size(80, 16)
        Me.lblMonitor0.TabIndex = 10
        Me.lblMonitor0.Text = "Monitor"
        Me.lblMonitor0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMonitor1
        '
        Me.lblMonitor1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonitor1.Location = New System.Drawing.Point(176, 80)
        Me.lblMonitor1.Name = "lblMonitor1"
        Me.lblMonitor1.Size = New System.Drawing.Size(80, 16)
        Me.lblMonitor1.TabIndex = 11
        Me.lblMonitor1.Text = "Monitor"
        Me.lblMonitor1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMonitor2
        '
        Me.lblMonitor2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonitor2.Location = New System.Drawing.Point(176, 104)
        Me.lblMonitor2.Name = "lblMonitor2"
        Me.lblMonitor2.Size = New System.Drawing.Size(80, 16)
        Me.lblMonitor2.TabIndex = 12
        Me.lblMonitor2.Text = "Monitor"
        Me.lblMonitor2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMonitor3
        '
        Me.lblMonitor3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonitor3.Location = New System.Drawing.Point(176, 128)
        Me.lblMonitor3.Name = "lblMonitor3"
        Me.lblMonitor3.Size = New System.Drawing.Size(80, 16)
        Me.lblMonitor3.TabIndex = 13
        Me.lblMonitor3.Text = "Monitor"
        Me.lblMonitor3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblResult0
        '
        Me.lblResult0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResult0.Location = New System.Drawing.Point(264, 56)
        Me.lblResult0.Name = "lblResult0"
        Me.lblResult0.Size = New System.Drawing.Size(80, 16)
        Me.lblResult0.TabIndex = 14
        Me.lblResult0.Text = "Result"
        Me.lblResult0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblResult1
        '
        Me.lblResult1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResult1.Location = New System.Drawing.Point(264, 80)
        Me.lblResult1.Name = "lblResult1"
        Me.lblResult1.Size = New System.Drawing.Size(80, 16)
        Me.lblResult1.TabIndex = 15
        Me.lblResult1.Text = "Result"
        Me.lblResult1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblResult2
        '
        Me.lblResult2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResult2.Location = New System.Drawing.Point(264, 104)
        Me.lblResult2.Name = "lblResult2"
        Me.lblResult2.Size = New System.Drawing.Size(80, 16)
        Me.lblResult2.TabIndex = 16
        Me.lblResult2.Text = "Result"
        Me.lblResult2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblResult3
        '
        Me.lblResult3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResult3.Location = New System.Drawing.Point(264, 128)
        Me.lblResult3.Name = "lblResult3"
        Me.lblResult3.Size = New System.Drawing.Size(80, 16)
        Me.lblResult3.TabIndex = 17
        Me.lblResult3.Text = "Result"
        Me.lblResult3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AxEng1
        '
        Me.AxEng1.Enabled = True
        Me.AxEng1.Location = New System.Drawing.Point(18, 12)
        Me.AxEng1.Name = "AxEng1"
        Me.AxEng1.OcxState = CType(resources.GetObject("AxEng1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxEng1.Size = New System.Drawing.Size(36, 36)
        Me.AxEng1.TabIndex = 18
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(352, 157)
        Me.Controls.Add(Me.AxEng1)
        Me.Controls.Add(Me.lblResult3)
        Me.Controls.Add(Me.lblResult2)
        Me.Controls.Add(Me.lblResult1)
        Me.Controls.Add(Me.lblResult0)
        Me.Controls.Add(Me.lblMonitor3)
        Me.Controls.Add(Me.lblMonitor2)
        Me.Controls.Add(Me.lblMonitor1)
        Me.Controls.Add(Me.lblMonitor0)
        Me.Controls.Add(Me.txtWrite3)
        Me.Controls.Add(Me.txtWrite2)
        Me.Controls.Add(Me.txtWrite1)
        Me.Controls.Add(Me.txtWrite0)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnWrite)
        Me.Name = "Form1"
        Me.Text = "Form1"
        CType(Me.AxEng1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
