Partial Class FrmDipTimbraturaManuale
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        '
        'U21
        '
        Me.U21.Location = New System.Drawing.Point(112, 24)
        Me.U21.Name = "U21"
        Me.U21.Size = New System.Drawing.Size(40, 23)
        Me.U21.TabIndex = 1
        Me.U21.Text = "U"
        Me.U21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'E22
        '
        Me.E22.Location = New System.Drawing.Point(160, 24)
        Me.E22.Name = "E22"
        Me.E22.Size = New System.Drawing.Size(40, 23)
        Me.E22.TabIndex = 2
        Me.E22.Text = "E"
        Me.E22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'U22
        '
        Me.U22.Location = New System.Drawing.Point(208, 24)
        Me.U22.Name = "U22"
        Me.U22.Size = New System.Drawing.Size(40, 23)
        Me.U22.TabIndex = 3
        Me.U22.Text = "U"
        Me.U22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblG16
        '
        Me.lblG16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblG16.Location = New System.Drawing.Point(16, 48)
        Me.lblG16.Name = "lblG16"
        Me.lblG16.Size = New System.Drawing.Size(48, 23)
        Me.lblG16.TabIndex = 5
        Me.lblG16.Text = "16"
        '
        'lblG17
        '
        Me.lblG17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblG17.Location = New System.Drawing.Point(16, 72)
        Me.lblG17.Name = "lblG17"
        Me.lblG17.Size = New System.Drawing.Size(48, 23)
        Me.lblG17.TabIndex = 11
        Me.lblG17.Text = "17"
        '
        'lblG18
        '
        Me.lblG18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblG18.Location = New System.Drawing.Point(16, 96)
        Me.lblG18.Name = "lblG18"
        Me.lblG18.Size = New System.Drawing.Size(48, 23)
        Me.lblG18.TabIndex = 17
        Me.lblG18.Text = "18"
        '
        'lblG19
        '
        Me.lblG19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblG19.Location = New System.Drawing.Point(16, 120)
        Me.lblG19.Name = "lblG19"
        Me.lblG19.Size = New System.Drawing.Size(48, 23)
        Me.lblG19.TabIndex = 23
        Me.lblG19.Text = "19"
        '
        'lblG20
        '
        Me.lblG20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblG20.Location = New System.Drawing.Point(16, 144)
        Me.lblG20.Name = "lblG20"
        Me.lblG20.Size = New System.Drawing.Size(48, 23)
        Me.lblG20.TabIndex = 29
        Me.lblG20.Text = "20"
        '
        'lblG21
        '
        Me.lblG21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblG21.Location = New System.Drawing.Point(16, 168)
        Me.lblG21.Name = "lblG21"
        Me.lblG21.Size = New System.Drawing.Size(48, 23)
        Me.lblG21.TabIndex = 35
        Me.lblG21.Text = "21"
        '
        'lblG22
        '
        Me.lblG22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblG22.Location = New System.Drawing.Point(16, 192)
        Me.lblG22.Name = "lblG22"
        Me.lblG22.Size = New System.Drawing.Size(48, 23)
        Me.lblG22.TabIndex = 41
        Me.lblG22.Text = "22"
        '
        'lblG23
        '
        Me.lblG23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblG23.Location = New System.Drawing.Point(16, 216)
        Me.lblG23.Name = "lblG23"
        Me.lblG23.Size = New System.Drawing.Size(48, 23)
        Me.lblG23.TabIndex = 47
        Me.lblG23.Text = "23"
        '
        'lblG24
        '
        Me.lblG24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblG24.Location = New System.Drawing.Point(16, 240)
        Me.lblG24.Name = "lblG24"
        Me.lblG24.Size = New System.Drawing.Size(48, 23)
        Me.lblG24.TabIndex = 53
        Me.lblG24.Text = "24"
        '
        'lblG25
        '
        Me.lblG25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblG25.Location = New System.Drawing.Point(16, 264)
        Me.lblG25.Name = "lblG25"
        Me.lblG25.Size = New System.Drawing.Size(48, 23)
        Me.lblG25.TabIndex = 59
        Me.lblG25.Text = "25"
        '
        'lblG26
        '
        Me.lblG26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblG26.Location = New System.Drawing.Point(16, 288)
        Me.lblG26.Name = "lblG26"
        Me.lblG26.Size = New System.Drawing.Size(48, 23)
        Me.lblG26.TabIndex = 65
        Me.lblG26.Text = "26"
        '
        'lblG27
        '
        Me.lblG27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblG27.Location = New System.Drawing.Point(16, 312)
        Me.lblG27.Name = "lblG27"
        Me.lblG27.Size = New System.Drawing.Size(48, 23)
        Me.lblG27.TabIndex = 71
        Me.lblG27.Text = "27"
        '
        'lblG28
        '
        Me.lblG28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblG28.Location = New System.Drawing.Point(16, 336)
        Me.lblG28.Name = "lblG28"
        Me.lblG28.Size = New System.Drawing.Size(48, 23)
        Me.lblG28.TabIndex = 77
        Me.lblG28.Text = "28"
        '
        'lblG29
        '
        Me.lblG29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblG29.Location = New System.Drawing.Point(16, 360)
        Me.lblG29.Name = "lblG29"
        Me.lblG29.Size = New System.Drawing.Size(48, 23)
        Me.lblG29.TabIndex = 83
        Me.lblG29.Text = "29"
        '
        'lblG30
        '
        Me.lblG30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblG30.Location = New System.Drawing.Point(16, 384)
        Me.lblG30.Name = "lblG30"
        Me.lblG30.Size = New System.Drawing.Size(48, 23)
        Me.lblG30.TabIndex = 89
        Me.lblG30.Text = "30"
        '
        'lblG31
        '
        Me.lblG31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblG31.Location = New System.Drawing.Point(16, 408)
        Me.lblG31.Name = "lblG31"
        Me.lblG31.Size = New System.Drawing.Size(48, 23)
        Me.lblG31.TabIndex = 95
        Me.lblG31.Text = "31"
        '
        'btnContatori
        '
        Me.btnContatori.ForeColor = System.Drawing.Color.Maroon
        Me.btnContatori.Location = New System.Drawing.Point(8, 432)
        Me.btnContatori.Name = "btnContatori"
        Me.btnContatori.Size = New System.Drawing.Size(88, 24)
        Me.btnContatori.TabIndex = 3
        Me.btnContatori.Text = "Contatori"
        '
        'btnRegistra
        '
        Me.btnRegistra.ForeColor = System.Drawing.Color.Maroon
        Me.btnRegistra.Location = New System.Drawing.Point(256, 432)
        Me.btnRegistra.Name = "btnRegistra"
        Me.btnRegistra.Size = New System.Drawing.Size(88, 24)
        Me.btnRegistra.TabIndex = 4
        Me.btnRegistra.Text = "Registra"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'FrmDipTimbraturaManuale
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(696, 464)
        Me.Controls.Add(Me.btnRegistra)
        Me.Controls.Add(Me.btnContatori)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmDipTimbraturaManuale"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Timbratura manuale"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

End Class
