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
    Friend WithEvents ADwinSystem1 As ADwin.Driver.ADwinSystem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BStart As System.Windows.Forms.Button
    Friend WithEvents BStop As System.Windows.Forms.Button
    Friend WithEvents BQuit As System.Windows.Forms.Button
    Friend WithEvents TBmin As System.Windows.Forms.TextBox
    Friend WithEvents TBmax As System.Windows.Forms.TextBox
    Friend WithEvents Lmin As System.Windows.Forms.Label
    Friend WithEvents Lmax As System.Windows.Forms.Label
    Friend WithEvents Linfo As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Lmax = New System.Windows.Forms.Label()
        Me.Lmin = New System.Windows.Forms.Label()
        Me.TBmax = New System.Windows.Forms.TextBox()
        Me.TBmin = New System.Windows.Forms.TextBox()
        Me.BStart = New System.Windows.Forms.Button()
        Me.BStop = New System.Windows.Forms.Button()
        Me.BQuit = New System.Windows.Forms.Button()
        Me.Linfo = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ADwinSystem1 = New ADwin.Driver.ADwinSystem()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Lmax)
        Me.Panel1.Controls.Add(Me.Lmin)
        Me.Panel1.Controls.Add(Me.TBmax)
        Me.Panel1.Controls.Add(Me.TBmin)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(8, 30)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(233, 81)
        Me.Panel1.TabIndex = 0
        '
        'Lmax
        '
        Me.Lmax.AutoSize = True
        Me.Lmax.Location = New System.Drawing.Point(158, 8)
        Me.Lmax.Name = "Lmax"
        Me.Lmax.Size = New System.Drawing.Size(37, 17)
        Me.Lmax.TabIndex = 3
        Me.Lmax.Text = "MAX"
        '
        'Lmin
        '
        Me.Lmin.AutoSize = True
        Me.Lmin.Location = New System.Drawing.Point(36, 8)
        Me.Lmin.Name = "Lmin"
        Me.Lmin.Size = New System.Drawing.Size(32, 17)
        Me.Lmin.TabIndex = 2
        Me.Lmin.Text = "MIN"
        '
        'TBmax
        '
        Me.TBmax.BackColor = System.Drawing.Color.Yellow
        Me.TBmax.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBmax.ForeColor = System.Drawing.Color.Red
        Me.TBmax.Location = New System.Drawing.Point(135, 32)
        Me.TBmax.Name = "TBmax"
        Me.TBmax.ReadOnly = True
        Me.TBmax.Size = New System.Drawing.Size(81, 29)
        Me.TBmax.TabIndex = 1
        Me.TBmax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TBmin
        '
        Me.TBmin.BackColor = System.Drawing.Color.Yellow
        Me.TBmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBmin.ForeColor = System.Drawing.Color.Red
        Me.TBmin.Location = New System.Drawing.Point(11, 32)
        Me.TBmin.Name = "TBmin"
        Me.TBmin.ReadOnly = True
        Me.TBmin.Size = New System.Drawing.Size(81, 29)
        Me.TBmin.TabIndex = 0
        Me.TBmin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BStart
        '
        Me.BStart.Enabled = False
        Me.BStart.Image = CType(resources.GetObject("BStart.Image"), System.Drawing.Image)
        Me.BStart.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BStart.Location = New System.Drawing.Point(8, 118)
        Me.BStart.Name = "BStart"
        Me.BStart.Size = New System.Drawing.Size(75, 25)
        Me.BStart.TabIndex = 1
        Me.BStart.Text = "Start"
        '
        'BStop
        '
        Me.BStop.Enabled = False
        Me.BStop.Image = CType(resources.GetObject("BStop.Image"), System.Drawing.Image)
        Me.BStop.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BStop.Location = New System.Drawing.Point(88, 118)
        Me.BStop.Name = "BStop"
        Me.BStop.Size = New System.Drawing.Size(75, 25)
        Me.BStop.TabIndex = 2
        Me.BStop.Text = "Stop"
        '
        'BQuit
        '
        Me.BQuit.Image = CType(resources.GetObject("BQuit.Image"), System.Drawing.Image)
        Me.BQuit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BQuit.Location = New System.Drawing.Point(168, 118)
        Me.BQuit.Name = "BQuit"
        Me.BQuit.Size = New System.Drawing.Size(75, 25)
        Me.BQuit.TabIndex = 3
        Me.BQuit.Text = "Quit"
        '
        'Linfo
        '
        Me.Linfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Linfo.Location = New System.Drawing.Point(8, 150)
        Me.Linfo.Name = "Linfo"
        Me.Linfo.Size = New System.Drawing.Size(233, 19)
        Me.Linfo.TabIndex = 4
        Me.Linfo.Text = "Created with VB.Net; .Net Framework 2.0"
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(9, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(233, 15)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Created with VB.Net; .Net Framework 2.0"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(251, 175)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Linfo)
        Me.Controls.Add(Me.BQuit)
        Me.Controls.Add(Me.BStop)
        Me.Controls.Add(Me.BStart)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "Form1"
        Me.Text = "ADwin - Bas_dmo1 - V1.0"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
