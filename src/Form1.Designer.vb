<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.tr = New System.Windows.Forms.Label
        Me.toc = New System.Windows.Forms.Label
        Me.t = New System.Windows.Forms.Label
        Me.cc = New System.Windows.Forms.RadioButton
        Me.aa = New System.Windows.Forms.RadioButton
        Me.bb = New System.Windows.Forms.RadioButton
        Me.dd = New System.Windows.Forms.RadioButton
        Me.pitanje = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.ploca = New System.Windows.Forms.Panel
        Me.Button2 = New System.Windows.Forms.Button
        Me.r_vrijeme = New System.Windows.Forms.Label
        Me.r_poruka = New System.Windows.Forms.TextBox
        Me.r_label = New System.Windows.Forms.Label
        Me.r_rezultat = New System.Windows.Forms.Label
        Me.vrijeme = New System.Windows.Forms.Timer(Me.components)
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        Me.ploca.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.tr)
        Me.GroupBox1.Controls.Add(Me.toc)
        Me.GroupBox1.Controls.Add(Me.t)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 289)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(513, 100)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'tr
        '
        Me.tr.AutoSize = True
        Me.tr.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.tr.Location = New System.Drawing.Point(394, 35)
        Me.tr.Name = "tr"
        Me.tr.Size = New System.Drawing.Size(59, 29)
        Me.tr.TabIndex = 2
        Me.tr.Text = "0/00"
        '
        'toc
        '
        Me.toc.AutoSize = True
        Me.toc.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.toc.Location = New System.Drawing.Point(29, 35)
        Me.toc.Name = "toc"
        Me.toc.Size = New System.Drawing.Size(86, 29)
        Me.toc.TabIndex = 1
        Me.toc.Text = "0,00 %"
        '
        't
        '
        Me.t.AutoSize = True
        Me.t.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.t.Location = New System.Drawing.Point(210, 35)
        Me.t.Name = "t"
        Me.t.Size = New System.Drawing.Size(83, 29)
        Me.t.TabIndex = 0
        Me.t.Text = "toc/krv"
        Me.t.Visible = False
        '
        'cc
        '
        Me.cc.AutoSize = True
        Me.cc.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cc.Location = New System.Drawing.Point(98, 170)
        Me.cc.Name = "cc"
        Me.cc.Size = New System.Drawing.Size(37, 27)
        Me.cc.TabIndex = 8
        Me.cc.Text = "a"
        Me.cc.UseVisualStyleBackColor = True
        '
        'aa
        '
        Me.aa.AutoSize = True
        Me.aa.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.aa.Location = New System.Drawing.Point(98, 104)
        Me.aa.Name = "aa"
        Me.aa.Size = New System.Drawing.Size(37, 27)
        Me.aa.TabIndex = 2
        Me.aa.TabStop = True
        Me.aa.Text = "a"
        Me.aa.UseVisualStyleBackColor = True
        '
        'bb
        '
        Me.bb.AutoSize = True
        Me.bb.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.bb.Location = New System.Drawing.Point(98, 137)
        Me.bb.Name = "bb"
        Me.bb.Size = New System.Drawing.Size(37, 27)
        Me.bb.TabIndex = 3
        Me.bb.TabStop = True
        Me.bb.Text = "a"
        Me.bb.UseVisualStyleBackColor = True
        '
        'dd
        '
        Me.dd.AutoSize = True
        Me.dd.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.dd.Location = New System.Drawing.Point(98, 203)
        Me.dd.Name = "dd"
        Me.dd.Size = New System.Drawing.Size(37, 27)
        Me.dd.TabIndex = 4
        Me.dd.TabStop = True
        Me.dd.Text = "a"
        Me.dd.UseVisualStyleBackColor = True
        '
        'pitanje
        '
        Me.pitanje.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.pitanje.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.pitanje.Location = New System.Drawing.Point(12, 12)
        Me.pitanje.Multiline = True
        Me.pitanje.Name = "pitanje"
        Me.pitanje.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.pitanje.Size = New System.Drawing.Size(513, 62)
        Me.pitanje.TabIndex = 5
        Me.pitanje.Tag = ""
        Me.pitanje.Text = "AA"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button1.Location = New System.Drawing.Point(412, 231)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(113, 52)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = ">>"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ploca
        '
        Me.ploca.Controls.Add(Me.Button2)
        Me.ploca.Controls.Add(Me.r_vrijeme)
        Me.ploca.Controls.Add(Me.r_poruka)
        Me.ploca.Controls.Add(Me.r_label)
        Me.ploca.Controls.Add(Me.r_rezultat)
        Me.ploca.Location = New System.Drawing.Point(11, 12)
        Me.ploca.Name = "ploca"
        Me.ploca.Size = New System.Drawing.Size(525, 380)
        Me.ploca.TabIndex = 7
        Me.ploca.Visible = False
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Button2.Location = New System.Drawing.Point(220, 312)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(87, 52)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "X"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'r_vrijeme
        '
        Me.r_vrijeme.AutoSize = True
        Me.r_vrijeme.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.r_vrijeme.Location = New System.Drawing.Point(187, 152)
        Me.r_vrijeme.Name = "r_vrijeme"
        Me.r_vrijeme.Size = New System.Drawing.Size(142, 29)
        Me.r_vrijeme.TabIndex = 7
        Me.r_vrijeme.Text = "000 sekundi"
        '
        'r_poruka
        '
        Me.r_poruka.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.r_poruka.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.r_poruka.Location = New System.Drawing.Point(87, 197)
        Me.r_poruka.Multiline = True
        Me.r_poruka.Name = "r_poruka"
        Me.r_poruka.Size = New System.Drawing.Size(328, 92)
        Me.r_poruka.TabIndex = 6
        Me.r_poruka.Tag = ""
        Me.r_poruka.Text = "AA"
        Me.r_poruka.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'r_label
        '
        Me.r_label.AutoSize = True
        Me.r_label.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.r_label.Location = New System.Drawing.Point(196, 82)
        Me.r_label.Name = "r_label"
        Me.r_label.Size = New System.Drawing.Size(111, 29)
        Me.r_label.TabIndex = 3
        Me.r_label.Text = "Rezultat :"
        '
        'r_rezultat
        '
        Me.r_rezultat.AutoSize = True
        Me.r_rezultat.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.r_rezultat.Location = New System.Drawing.Point(217, 119)
        Me.r_rezultat.Name = "r_rezultat"
        Me.r_rezultat.Size = New System.Drawing.Size(83, 29)
        Me.r_rezultat.TabIndex = 2
        Me.r_rezultat.Text = "toc/krv"
        '
        'vrijeme
        '
        Me.vrijeme.Interval = 1000
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(599, 146)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(537, 404)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.ploca)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.pitanje)
        Me.Controls.Add(Me.dd)
        Me.Controls.Add(Me.bb)
        Me.Controls.Add(Me.aa)
        Me.Controls.Add(Me.cc)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Opacity = 0.9
        Me.ShowIcon = False
        Me.Text = "QNA Loading ..."
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ploca.ResumeLayout(False)
        Me.ploca.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents t As System.Windows.Forms.Label
    Friend WithEvents cc As System.Windows.Forms.RadioButton
    Friend WithEvents aa As System.Windows.Forms.RadioButton
    Friend WithEvents bb As System.Windows.Forms.RadioButton
    Friend WithEvents dd As System.Windows.Forms.RadioButton
    Friend WithEvents pitanje As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents tr As System.Windows.Forms.Label
    Friend WithEvents toc As System.Windows.Forms.Label
    Friend WithEvents ploca As System.Windows.Forms.Panel
    Friend WithEvents r_poruka As System.Windows.Forms.TextBox
    Friend WithEvents r_label As System.Windows.Forms.Label
    Friend WithEvents r_rezultat As System.Windows.Forms.Label
    Friend WithEvents r_vrijeme As System.Windows.Forms.Label
    Friend WithEvents vrijeme As System.Windows.Forms.Timer
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton

End Class
