Partial Class FrmCAT
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Me.Button90.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button90.Location = New System.Drawing.Point(437, 115)
        Me.Button90.Name = "Button90"
        Me.Button90.Size = New System.Drawing.Size(59, 21)
        Me.Button90.TabIndex = 257
        Me.Button90.Text = "ANT 2 B"
        Me.Button90.UseVisualStyleBackColor = False
        '
        'Button91
        '
        Me.Button91.BackColor = System.Drawing.Color.LightGray
        Me.Button91.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button91.Location = New System.Drawing.Point(437, 95)
        Me.Button91.Name = "Button91"
        Me.Button91.Size = New System.Drawing.Size(59, 21)
        Me.Button91.TabIndex = 256
        Me.Button91.Text = "ANT 1 B"
        Me.Button91.UseVisualStyleBackColor = False
        '
        'Button82
        '
        Me.Button82.BackColor = System.Drawing.Color.LightGray
        Me.Button82.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button82.Location = New System.Drawing.Point(378, 24)
        Me.Button82.Name = "Button82"
        Me.Button82.Size = New System.Drawing.Size(59, 21)
        Me.Button82.TabIndex = 253
        Me.Button82.Text = "EQ off"
        Me.Button82.UseVisualStyleBackColor = False
        '
        'Button80
        '
        Me.Button80.BackColor = System.Drawing.Color.LightGray
        Me.Button80.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button80.ForeColor = System.Drawing.Color.Red
        Me.Button80.Location = New System.Drawing.Point(2, 5)
        Me.Button80.Name = "Button80"
        Me.Button80.Size = New System.Drawing.Size(45, 23)
        Me.Button80.TabIndex = 236
        Me.Button80.Text = "MAIN"
        Me.Button80.UseVisualStyleBackColor = False
        '
        'Button77
        '
        Me.Button77.BackColor = System.Drawing.Color.LightGray
        Me.Button77.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button77.Location = New System.Drawing.Point(437, 24)
        Me.Button77.Name = "Button77"
        Me.Button77.Size = New System.Drawing.Size(59, 21)
        Me.Button77.TabIndex = 252
        Me.Button77.Text = "PROC off"
        Me.Button77.UseVisualStyleBackColor = False
        '
        'Button81
        '
        Me.Button81.BackColor = System.Drawing.Color.LightGray
        Me.Button81.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button81.ForeColor = System.Drawing.Color.Black
        Me.Button81.Location = New System.Drawing.Point(139, 5)
        Me.Button81.Name = "Button81"
        Me.Button81.Size = New System.Drawing.Size(45, 23)
        Me.Button81.TabIndex = 237
        Me.Button81.Text = "SUB"
        Me.Button81.UseVisualStyleBackColor = False
        '
        'Button40
        '
        Me.Button40.BackColor = System.Drawing.Color.LightGray
        Me.Button40.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button40.Location = New System.Drawing.Point(378, 135)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(59, 21)
        Me.Button40.TabIndex = 244
        Me.Button40.Text = "ANT 3 A"
        Me.Button40.UseVisualStyleBackColor = False
        '
        'Button41
        '
        Me.Button41.BackColor = System.Drawing.Color.LightGray
        Me.Button41.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button41.Location = New System.Drawing.Point(378, 4)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(59, 21)
        Me.Button41.TabIndex = 243
        Me.Button41.Text = "VOX off"
        Me.Button41.UseVisualStyleBackColor = False
        '
        'Button63
        '
        Me.Button63.BackColor = System.Drawing.Color.LightGray
        Me.Button63.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button63.Location = New System.Drawing.Point(378, 115)
        Me.Button63.Name = "Button63"
        Me.Button63.Size = New System.Drawing.Size(59, 21)
        Me.Button63.TabIndex = 242
        Me.Button63.Text = "ANT 2 A"
        Me.Button63.UseVisualStyleBackColor = False
        '
        'Button70
        '
        Me.Button70.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.Button70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button70.ForeColor = System.Drawing.Color.Black
        Me.Button70.Location = New System.Drawing.Point(437, 4)
        Me.Button70.Name = "Button70"
        Me.Button70.Size = New System.Drawing.Size(59, 21)
        Me.Button70.TabIndex = 239
        Me.Button70.Text = "CWzin"
        Me.Button70.UseVisualStyleBackColor = False
        '
        'Button73
        '
        Me.Button73.BackColor = System.Drawing.Color.LightGray
        Me.Button73.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button73.Location = New System.Drawing.Point(378, 69)
        Me.Button73.Name = "Button73"
        Me.Button73.Size = New System.Drawing.Size(59, 21)
        Me.Button73.TabIndex = 236
        Me.Button73.Text = "ATT A"
        Me.Button73.UseVisualStyleBackColor = False
        '
        'Button74
        '
        Me.Button74.BackColor = System.Drawing.Color.LightGray
        Me.Button74.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button74.Location = New System.Drawing.Point(378, 95)
        Me.Button74.Name = "Button74"
        Me.Button74.Size = New System.Drawing.Size(59, 21)
        Me.Button74.TabIndex = 235
        Me.Button74.Text = "ANT 1 A"
        Me.Button74.UseVisualStyleBackColor = False
        '
        'Button75
        '
        Me.Button75.BackColor = System.Drawing.Color.LightGray
        Me.Button75.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button75.Location = New System.Drawing.Point(378, 50)
        Me.Button75.Name = "Button75"
        Me.Button75.Size = New System.Drawing.Size(59, 21)
        Me.Button75.TabIndex = 234
        Me.Button75.Text = "IPO A"
        Me.Button75.UseVisualStyleBackColor = False
        '
        'Button31
        '
        Me.Button31.BackColor = System.Drawing.Color.LightGray
        Me.Button31.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button31.Location = New System.Drawing.Point(140, 178)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(120, 20)
        Me.Button31.TabIndex = 231
        Me.Button31.Text = "PSK"
        Me.Button31.UseVisualStyleBackColor = False
        '
        'Button47
        '
        Me.Button47.BackColor = System.Drawing.Color.LightGray
        Me.Button47.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button47.Location = New System.Drawing.Point(199, 160)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(61, 20)
        Me.Button47.TabIndex = 232
        Me.Button47.Text = "D-FM-N"
        Me.Button47.UseVisualStyleBackColor = False
        '
        'Button48
        '
        Me.Button48.BackColor = System.Drawing.Color.LightGray
        Me.Button48.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button48.Location = New System.Drawing.Point(199, 142)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(61, 20)
        Me.Button48.TabIndex = 230
        Me.Button48.Text = "FM-N"
        Me.Button48.UseVisualStyleBackColor = False
        '
        'Button49
        '
        Me.Button49.BackColor = System.Drawing.Color.LightGray
        Me.Button49.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button49.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button49.Location = New System.Drawing.Point(199, 124)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(61, 20)
        Me.Button49.TabIndex = 229
        Me.Button49.Text = "AM-N"
        Me.Button49.UseVisualStyleBackColor = False
        '
        'Button51
        '
        Me.Button51.BackColor = System.Drawing.Color.LightGray
        Me.Button51.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button51.Location = New System.Drawing.Point(199, 106)
        Me.Button51.Name = "Button51"
        Me.Button51.Size = New System.Drawing.Size(61, 20)
        Me.Button51.TabIndex = 227
        Me.Button51.Text = "DATA-L"
        Me.Button51.UseVisualStyleBackColor = False
        '
        'Button52
        '
        Me.Button52.BackColor = System.Drawing.Color.LightGray
        Me.Button52.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button52.Location = New System.Drawing.Point(199, 88)
        Me.Button52.Name = "Button52"
        Me.Button52.Size = New System.Drawing.Size(61, 20)
        Me.Button52.TabIndex = 221
        Me.Button52.Text = "RTTY-L"
        Me.Button52.UseVisualStyleBackColor = False
        '
        'Button59
        '
        Me.Button59.BackColor = System.Drawing.Color.LightGray
        Me.Button59.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button59.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button59.Location = New System.Drawing.Point(199, 70)
        Me.Button59.Name = "Button59"
        Me.Button59.Size = New System.Drawing.Size(61, 20)
        Me.Button59.TabIndex = 224
        Me.Button59.Text = "CW-L"
        Me.Button59.UseVisualStyleBackColor = False
        '
        'Button62
        '
        Me.Button62.BackColor = System.Drawing.Color.LightGray
        Me.Button62.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button62.Location = New System.Drawing.Point(199, 52)
        Me.Button62.Name = "Button62"
        Me.Button62.Size = New System.Drawing.Size(61, 20)
        Me.Button62.TabIndex = 218
        Me.Button62.Text = "LSB"
        Me.Button62.UseVisualStyleBackColor = False
        '
        'Button53
        '
        Me.Button53.BackColor = System.Drawing.Color.LightGray
        Me.Button53.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button53.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button53.Location = New System.Drawing.Point(140, 160)
        Me.Button53.Name = "Button53"
        Me.Button53.Size = New System.Drawing.Size(61, 20)
        Me.Button53.TabIndex = 228
        Me.Button53.Text = "DATA-FM"
        Me.Button53.UseVisualStyleBackColor = False
        '
        'Button54
        '
        Me.Button54.BackColor = System.Drawing.Color.LightGray
        Me.Button54.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button54.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button54.Location = New System.Drawing.Point(140, 142)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(61, 20)
        Me.Button54.TabIndex = 223
        Me.Button54.Text = "FM"
        Me.Button54.UseVisualStyleBackColor = False
        '
        'Button55
        '
        Me.Button55.BackColor = System.Drawing.Color.LightGray
        Me.Button55.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button55.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button55.Location = New System.Drawing.Point(140, 124)
        Me.Button55.Name = "Button55"
        Me.Button55.Size = New System.Drawing.Size(61, 20)
        Me.Button55.TabIndex = 222
        Me.Button55.Text = "AM"
        Me.Button55.UseVisualStyleBackColor = False
        '
        'Button57
        '
        Me.Button57.BackColor = System.Drawing.Color.LightGray
        Me.Button57.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button57.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button57.Location = New System.Drawing.Point(140, 106)
        Me.Button57.Name = "Button57"
        Me.Button57.Size = New System.Drawing.Size(61, 20)
        Me.Button57.TabIndex = 226
        Me.Button57.Text = "DATA-U"
        Me.Button57.UseVisualStyleBackColor = False
        '
        'Button58
        '
        Me.Button58.BackColor = System.Drawing.Color.LightGray
        Me.Button58.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button58.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button58.Location = New System.Drawing.Point(140, 88)
        Me.Button58.Name = "Button58"
        Me.Button58.Size = New System.Drawing.Size(61, 20)
        Me.Button58.TabIndex = 225
        Me.Button58.Text = "RTTY-U"
        Me.Button58.UseVisualStyleBackColor = False
        '
        'Button60
        '
        Me.Button60.BackColor = System.Drawing.Color.LightGray
        Me.Button60.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button60.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button60.Location = New System.Drawing.Point(140, 70)
        Me.Button60.Name = "Button60"
        Me.Button60.Size = New System.Drawing.Size(61, 20)
        Me.Button60.TabIndex = 220
        Me.Button60.Text = "CW-U"
        Me.Button60.UseVisualStyleBackColor = False
        '
        'Button61
        '
        Me.Button61.BackColor = System.Drawing.Color.LightGray
        Me.Button61.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button61.Location = New System.Drawing.Point(140, 52)
        Me.Button61.Name = "Button61"
        Me.Button61.Size = New System.Drawing.Size(61, 20)
        Me.Button61.TabIndex = 219
        Me.Button61.Text = "USB"
        Me.Button61.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button7.Location = New System.Drawing.Point(422, 279)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(35, 20)
        Me.Button7.TabIndex = 217
        Me.Button7.Text = "70"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button8.Location = New System.Drawing.Point(387, 279)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(35, 20)
        Me.Button8.TabIndex = 215
        Me.Button8.Text = "50"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button9.Location = New System.Drawing.Point(247, 279)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(35, 20)
        Me.Button9.TabIndex = 211
        Me.Button9.Text = "21"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button10.Location = New System.Drawing.Point(107, 279)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(35, 20)
        Me.Button10.TabIndex = 207
        Me.Button10.Text = "7.0"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button11.Location = New System.Drawing.Point(352, 279)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(35, 20)
        Me.Button11.TabIndex = 216
        Me.Button11.Text = "29"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button12.Location = New System.Drawing.Point(317, 279)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(35, 20)
        Me.Button12.TabIndex = 213
        Me.Button12.Text = "28"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button14.Location = New System.Drawing.Point(282, 279)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(35, 20)
        Me.Button14.TabIndex = 212
        Me.Button14.Text = "24"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button21
        '
        Me.Button21.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button21.Location = New System.Drawing.Point(212, 279)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(35, 20)
        Me.Button21.TabIndex = 210
        Me.Button21.Text = "18"
        Me.Button21.UseVisualStyleBackColor = False
        '
        'Button24
        '
        Me.Button24.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button24.Location = New System.Drawing.Point(177, 279)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(35, 20)
        Me.Button24.TabIndex = 209
        Me.Button24.Text = "14"
        Me.Button24.UseVisualStyleBackColor = False
        '
        'Button26
        '
        Me.Button26.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button26.Location = New System.Drawing.Point(142, 279)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(35, 20)
        Me.Button26.TabIndex = 208
        Me.Button26.Text = "10"
        Me.Button26.UseVisualStyleBackColor = False
        '
        'Button28
        '
        Me.Button28.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button28.Location = New System.Drawing.Point(72, 279)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(35, 20)
        Me.Button28.TabIndex = 214
        Me.Button28.Text = "5.3"
        Me.Button28.UseVisualStyleBackColor = False
        '
        'Button29
        '
        Me.Button29.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button29.Location = New System.Drawing.Point(37, 279)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(35, 20)
        Me.Button29.TabIndex = 206
        Me.Button29.Text = "3.5"
        Me.Button29.UseVisualStyleBackColor = False
        '
        'Button30
        '
        Me.Button30.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button30.Location = New System.Drawing.Point(2, 279)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(35, 20)
        Me.Button30.TabIndex = 205
        Me.Button30.Text = "1.8"
        Me.Button30.UseVisualStyleBackColor = False
        '
        'BtBand12
        '
        Me.BtBand12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtBand12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtBand12.ForeColor = System.Drawing.Color.Red
        Me.BtBand12.Location = New System.Drawing.Point(422, 231)
        Me.BtBand12.Name = "BtBand12"
        Me.BtBand12.Size = New System.Drawing.Size(35, 20)
        Me.BtBand12.TabIndex = 184
        Me.BtBand12.Text = "70"
        Me.BtBand12.UseVisualStyleBackColor = False
        '
        'BtBand11
        '
        Me.BtBand11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtBand11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtBand11.ForeColor = System.Drawing.Color.Red
        Me.BtBand11.Location = New System.Drawing.Point(387, 231)
        Me.BtBand11.Name = "BtBand11"
        Me.BtBand11.Size = New System.Drawing.Size(35, 20)
        Me.BtBand11.TabIndex = 181
        Me.BtBand11.Text = "50"
        Me.BtBand11.UseVisualStyleBackColor = False
        '
        'BtBand7
        '
        Me.BtBand7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtBand7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtBand7.ForeColor = System.Drawing.Color.Red
        Me.BtBand7.Location = New System.Drawing.Point(247, 231)
        Me.BtBand7.Name = "BtBand7"
        Me.BtBand7.Size = New System.Drawing.Size(35, 20)
        Me.BtBand7.TabIndex = 177
        Me.BtBand7.Text = "21"
        Me.BtBand7.UseVisualStyleBackColor = False
        '
        'BtBand3
        '
        Me.BtBand3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtBand3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtBand3.ForeColor = System.Drawing.Color.Red
        Me.BtBand3.Location = New System.Drawing.Point(107, 231)
        Me.BtBand3.Name = "BtBand3"
        Me.BtBand3.Size = New System.Drawing.Size(35, 20)
        Me.BtBand3.TabIndex = 173
        Me.BtBand3.Text = "7.0"
        Me.BtBand3.UseVisualStyleBackColor = False
        '
        'BtBand6
        '
        Me.BtBand6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtBand6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtBand6.ForeColor = System.Drawing.Color.Red
        Me.BtBand6.Location = New System.Drawing.Point(212, 231)
        Me.BtBand6.Name = "BtBand6"
        Me.BtBand6.Size = New System.Drawing.Size(35, 20)
        Me.BtBand6.TabIndex = 176
        Me.BtBand6.Text = "18"
        Me.BtBand6.UseVisualStyleBackColor = False
        '
        'BtBand5
        '
        Me.BtBand5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtBand5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtBand5.ForeColor = System.Drawing.Color.Red
        Me.BtBand5.Location = New System.Drawing.Point(177, 231)
        Me.BtBand5.Name = "BtBand5"
        Me.BtBand5.Size = New System.Drawing.Size(35, 20)
        Me.BtBand5.TabIndex = 175
        Me.BtBand5.Text = "14"
        Me.BtBand5.UseVisualStyleBackColor = False
        '
        'BtBand4
        '
        Me.BtBand4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtBand4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtBand4.ForeColor = System.Drawing.Color.Red
        Me.BtBand4.Location = New System.Drawing.Point(142, 231)
        Me.BtBand4.Name = "BtBand4"
        Me.BtBand4.Size = New System.Drawing.Size(35, 20)
        Me.BtBand4.TabIndex = 174
        Me.BtBand4.Text = "10"
        Me.BtBand4.UseVisualStyleBackColor = False
        '
        'Button44
        '
        Me.Button44.BackColor = System.Drawing.Color.LightGray
        Me.Button44.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button44.Location = New System.Drawing.Point(8, 178)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(120, 20)
        Me.Button44.TabIndex = 187
        Me.Button44.Text = "PSK"
        Me.Button44.UseVisualStyleBackColor = False
        '
        'Button45
        '
        Me.Button45.BackColor = System.Drawing.Color.LightGray
        Me.Button45.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button45.Location = New System.Drawing.Point(66, 160)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(61, 20)
        Me.Button45.TabIndex = 188
        Me.Button45.Text = "D-FM-N"
        Me.Button45.UseVisualStyleBackColor = False
        '
        'Button43
        '
        Me.Button43.BackColor = System.Drawing.Color.LightGray
        Me.Button43.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button43.Location = New System.Drawing.Point(66, 142)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(61, 20)
        Me.Button43.TabIndex = 186
        Me.Button43.Text = "FM-N"
        Me.Button43.UseVisualStyleBackColor = False
        '
        'Button42
        '
        Me.Button42.BackColor = System.Drawing.Color.LightGray
        Me.Button42.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button42.Location = New System.Drawing.Point(66, 124)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(61, 20)
        Me.Button42.TabIndex = 185
        Me.Button42.Text = "AM-N"
        Me.Button42.UseVisualStyleBackColor = False
        '
        'Button38
        '
        Me.Button38.BackColor = System.Drawing.Color.LightGray
        Me.Button38.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button38.Location = New System.Drawing.Point(66, 106)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(61, 20)
        Me.Button38.TabIndex = 169
        Me.Button38.Text = "DATA-L"
        Me.Button38.UseVisualStyleBackColor = False
        '
        'BtBand10
        '
        Me.BtBand10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtBand10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtBand10.ForeColor = System.Drawing.Color.Red
        Me.BtBand10.Location = New System.Drawing.Point(352, 231)
        Me.BtBand10.Name = "BtBand10"
        Me.BtBand10.Size = New System.Drawing.Size(35, 20)
        Me.BtBand10.TabIndex = 182
        Me.BtBand10.Text = "29"
        Me.BtBand10.UseVisualStyleBackColor = False
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.LightGray
        Me.Button17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button17.Location = New System.Drawing.Point(66, 88)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(61, 20)
        Me.Button17.TabIndex = 163
        Me.Button17.Text = "RTTY-L"
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Button35
        '
        Me.Button35.BackColor = System.Drawing.Color.LightGray
        Me.Button35.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button35.Location = New System.Drawing.Point(66, 70)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(61, 20)
        Me.Button35.TabIndex = 166
        Me.Button35.Text = "CW-L"
        Me.Button35.UseVisualStyleBackColor = False
        '
        'BtBand9
        '
        Me.BtBand9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtBand9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtBand9.ForeColor = System.Drawing.Color.Red
        Me.BtBand9.Location = New System.Drawing.Point(317, 231)
        Me.BtBand9.Name = "BtBand9"
        Me.BtBand9.Size = New System.Drawing.Size(35, 20)
        Me.BtBand9.TabIndex = 179
        Me.BtBand9.Text = "28"
        Me.BtBand9.UseVisualStyleBackColor = False
        '
        'Button20
        '
        Me.Button20.BackColor = System.Drawing.Color.LightGray
        Me.Button20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button20.Location = New System.Drawing.Point(66, 52)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(61, 20)
        Me.Button20.TabIndex = 160
        Me.Button20.Text = "LSB"
        Me.Button20.UseVisualStyleBackColor = False
        '
        'BtBand8
        '
        Me.BtBand8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtBand8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtBand8.ForeColor = System.Drawing.Color.Red
        Me.BtBand8.Location = New System.Drawing.Point(282, 231)
        Me.BtBand8.Name = "BtBand8"
        Me.BtBand8.Size = New System.Drawing.Size(35, 20)
        Me.BtBand8.TabIndex = 178
        Me.BtBand8.Text = "24"
        Me.BtBand8.UseVisualStyleBackColor = False
        '
        'LblAFsub
        '
        Me.LblAFsub.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LblAFsub.Location = New System.Drawing.Point(229, 34)
        Me.LblAFsub.Name = "LblAFsub"
        Me.LblAFsub.Size = New System.Drawing.Size(28, 13)
        Me.LblAFsub.TabIndex = 196
        Me.LblAFsub.Text = "50"
        Me.LblAFsub.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label16.Location = New System.Drawing.Point(141, 32)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(25, 15)
        Me.Label16.TabIndex = 197
        Me.Label16.Text = "AF"
        '
        'HScrollBarVolB
        '
        Me.HScrollBarVolB.LargeChange = 1
        Me.HScrollBarVolB.Location = New System.Drawing.Point(167, 32)
        Me.HScrollBarVolB.Maximum = 255
        Me.HScrollBarVolB.Name = "HScrollBarVolB"
        Me.HScrollBarVolB.Size = New System.Drawing.Size(60, 15)
        Me.HScrollBarVolB.TabIndex = 193
        Me.HScrollBarVolB.Value = 50
        '
        'Button39
        '
        Me.Button39.BackColor = System.Drawing.Color.LightGray
        Me.Button39.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button39.Location = New System.Drawing.Point(8, 160)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(61, 20)
        Me.Button39.TabIndex = 170
        Me.Button39.Text = "DATA-FM"
        Me.Button39.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.LightGray
        Me.Button15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button15.Location = New System.Drawing.Point(8, 142)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(61, 20)
        Me.Button15.TabIndex = 165
        Me.Button15.Text = "FM"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.LightGray
        Me.Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button16.Location = New System.Drawing.Point(8, 124)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(61, 20)
        Me.Button16.TabIndex = 164
        Me.Button16.Text = "AM"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'LblAFmain
        '
        Me.LblAFmain.ForeColor = System.Drawing.Color.Red
        Me.LblAFmain.Location = New System.Drawing.Point(92, 34)
        Me.LblAFmain.Name = "LblAFmain"
        Me.LblAFmain.Size = New System.Drawing.Size(28, 13)
        Me.LblAFmain.TabIndex = 158
        Me.LblAFmain.Text = "50"
        Me.LblAFmain.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(3, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(25, 15)
        Me.Label9.TabIndex = 159
        Me.Label9.Text = "AF"
        '
        'HScrollBarVolA
        '
        Me.HScrollBarVolA.LargeChange = 1
        Me.HScrollBarVolA.Location = New System.Drawing.Point(30, 32)
        Me.HScrollBarVolA.Maximum = 255
        Me.HScrollBarVolA.Name = "HScrollBarVolA"
        Me.HScrollBarVolA.Size = New System.Drawing.Size(60, 15)
        Me.HScrollBarVolA.TabIndex = 157
        Me.HScrollBarVolA.Value = 50
        '
        'BtBand2
        '
        Me.BtBand2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtBand2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtBand2.ForeColor = System.Drawing.Color.Red
        Me.BtBand2.Location = New System.Drawing.Point(72, 231)
        Me.BtBand2.Name = "BtBand2"
        Me.BtBand2.Size = New System.Drawing.Size(35, 20)
        Me.BtBand2.TabIndex = 180
        Me.BtBand2.Text = "5.3"
        Me.BtBand2.UseVisualStyleBackColor = False
        '
        'BtBand1
        '
        Me.BtBand1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtBand1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtBand1.ForeColor = System.Drawing.Color.Red
        Me.BtBand1.Location = New System.Drawing.Point(37, 231)
        Me.BtBand1.Name = "BtBand1"
        Me.BtBand1.Size = New System.Drawing.Size(35, 20)
        Me.BtBand1.TabIndex = 172
        Me.BtBand1.Text = "3.5"
        Me.BtBand1.UseVisualStyleBackColor = False
        '
        'BtBand0
        '
        Me.BtBand0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtBand0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtBand0.ForeColor = System.Drawing.Color.Red
        Me.BtBand0.Location = New System.Drawing.Point(2, 231)
        Me.BtBand0.Name = "BtBand0"
        Me.BtBand0.Size = New System.Drawing.Size(35, 20)
        Me.BtBand0.TabIndex = 171
        Me.BtBand0.Text = "1.8"
        Me.BtBand0.UseVisualStyleBackColor = False
        '
        'Button37
        '
        Me.Button37.BackColor = System.Drawing.Color.LightGray
        Me.Button37.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button37.Location = New System.Drawing.Point(8, 106)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(61, 20)
        Me.Button37.TabIndex = 168
        Me.Button37.Text = "DATA-U"
        Me.Button37.UseVisualStyleBackColor = False
        '
        'Button36
        '
        Me.Button36.BackColor = System.Drawing.Color.LightGray
        Me.Button36.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button36.Location = New System.Drawing.Point(8, 88)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(61, 20)
        Me.Button36.TabIndex = 167
        Me.Button36.Text = "RTTY-U"
        Me.Button36.UseVisualStyleBackColor = False
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.LightGray
        Me.Button18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button18.Location = New System.Drawing.Point(8, 70)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(61, 20)
        Me.Button18.TabIndex = 162
        Me.Button18.Text = "CW-U"
        Me.Button18.UseVisualStyleBackColor = False
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.Color.LightGray
        Me.Button19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button19.Location = New System.Drawing.Point(8, 52)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(61, 20)
        Me.Button19.TabIndex = 161
        Me.Button19.Text = "USB"
        Me.Button19.UseVisualStyleBackColor = False
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.Black
        Me.TabPage4.Controls.Add(Me.Button1)
        Me.TabPage4.Controls.Add(Me.Label210)
        Me.TabPage4.Controls.Add(Me.HScrollBar46)
        Me.TabPage4.Controls.Add(Me.Label211)
        Me.TabPage4.Controls.Add(Me.Label208)
        Me.TabPage4.Controls.Add(Me.HScrollBar45)
        Me.TabPage4.Controls.Add(Me.Label207)
        Me.TabPage4.Controls.Add(Me.Label206)
        Me.TabPage4.Controls.Add(Me.Label204)
        Me.TabPage4.Controls.Add(Me.Label205)
        Me.TabPage4.Controls.Add(Me.Label202)
        Me.TabPage4.Controls.Add(Me.Button161)
        Me.TabPage4.Controls.Add(Me.Button160)
        Me.TabPage4.Controls.Add(Me.Label183)
        Me.TabPage4.Controls.Add(Me.HScrollBar44)
        Me.TabPage4.Controls.Add(Me.Button159)
        Me.TabPage4.Controls.Add(Me.HScrollBar43)
        Me.TabPage4.Controls.Add(Me.Button156)
        Me.TabPage4.Controls.Add(Me.GbAPF)
        Me.TabPage4.Controls.Add(Me.Button142)
        Me.TabPage4.Controls.Add(Me.Button134)
        Me.TabPage4.Controls.Add(Me.Button96)
        Me.TabPage4.Controls.Add(Me.Button97)
        Me.TabPage4.Controls.Add(Me.Button98)
        Me.TabPage4.Controls.Add(Me.Button99)
        Me.TabPage4.Controls.Add(Me.Button101)
        Me.TabPage4.Controls.Add(Me.Button100)
        Me.TabPage4.Controls.Add(Me.Button95)
        Me.TabPage4.Controls.Add(Me.Button94)
        Me.TabPage4.Controls.Add(Me.Button93)
        Me.TabPage4.Controls.Add(Me.Button92)
        Me.TabPage4.Controls.Add(Me.BtAGCmid2)
        Me.TabPage4.Controls.Add(Me.BtAGCslow2)
        Me.TabPage4.Controls.Add(Me.BtAGCfast2)
        Me.TabPage4.Controls.Add(Me.BtAGCauto2)
        Me.TabPage4.Controls.Add(Me.BtAGCmid1)
        Me.TabPage4.Controls.Add(Me.BtAGCslow1)
        Me.TabPage4.Controls.Add(Me.BtAGCfast1)
        Me.TabPage4.Controls.Add(Me.BtAGCauto1)
        Me.TabPage4.Controls.Add(Me.Label8)
        Me.TabPage4.Controls.Add(Me.HScrollBar8)
        Me.TabPage4.Controls.Add(Me.Button83)
        Me.TabPage4.Controls.Add(Me.Button84)
        Me.TabPage4.Controls.Add(Me.HScrollBar11)
        Me.TabPage4.Controls.Add(Me.LblNB2)
        Me.TabPage4.Controls.Add(Me.Button85)
        Me.TabPage4.Controls.Add(Me.Label12)
        Me.TabPage4.Controls.Add(Me.HScrollBar12)
        Me.TabPage4.Controls.Add(Me.Button86)
        Me.TabPage4.Controls.Add(Me.LblCntLev2)
        Me.TabPage4.Controls.Add(Me.LblDNR2)
        Me.TabPage4.Controls.Add(Me.HScrollBar13)
        Me.TabPage4.Controls.Add(Me.LblCntWdt2)
        Me.TabPage4.Controls.Add(Me.HScrollBar14)
        Me.TabPage4.Controls.Add(Me.Button87)
        Me.TabPage4.Controls.Add(Me.LblCont2)
        Me.TabPage4.Controls.Add(Me.HScrollBar15)
        Me.TabPage4.Controls.Add(Me.Button88)
        Me.TabPage4.Controls.Add(Me.Label5)
        Me.TabPage4.Controls.Add(Me.HScrollBar7)
        Me.TabPage4.Controls.Add(Me.Button78)
        Me.TabPage4.Controls.Add(Me.Button79)
        Me.TabPage4.Controls.Add(Me.HScrollBar3)
        Me.TabPage4.Controls.Add(Me.LblNB)
        Me.TabPage4.Controls.Add(Me.Button64)
        Me.TabPage4.Controls.Add(Me.LBLnotch)
        Me.TabPage4.Controls.Add(Me.HScrollBar4)
        Me.TabPage4.Controls.Add(Me.Button65)
        Me.TabPage4.Controls.Add(Me.LblCntLev)
        Me.TabPage4.Controls.Add(Me.LblDNR)
        Me.TabPage4.Controls.Add(Me.HScrollBar5)
        Me.TabPage4.Controls.Add(Me.LblCntWdt)
        Me.TabPage4.Controls.Add(Me.HScrollBar9)
        Me.TabPage4.Controls.Add(Me.Button66)
        Me.TabPage4.Controls.Add(Me.LblCONT)
        Me.TabPage4.Controls.Add(Me.HScrollBar10)
        Me.TabPage4.Controls.Add(Me.Button67)
        Me.TabPage4.Controls.Add(Me.Label41)
        Me.TabPage4.Controls.Add(Me.Label29)
        Me.TabPage4.Controls.Add(Me.Label40)
        Me.TabPage4.Controls.Add(Me.Label39)
        Me.TabPage4.Controls.Add(Me.Label38)
        Me.TabPage4.Controls.Add(Me.Label32)
        Me.TabPage4.Controls.Add(Me.Label209)
        Me.TabPage4.Controls.Add(Me.Label228)
        Me.TabPage4.Controls.Add(Me.Label227)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(499, 305)
        Me.TabPage4.TabIndex = 5
        Me.TabPage4.Text = "CAT2"
        Me.TabPage4.ToolTipText = "RX FILTER COMMAND"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.LightGray
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(437, 8)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(50, 23)
        Me.Button1.TabIndex = 325
        Me.Button1.Text = "HOLD"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label210.Location = New System.Drawing.Point(305, 277)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(13, 13)
        Me.Label210.TabIndex = 321
        Me.Label210.Text = "1"
        '
        'HScrollBar46
        '
        Me.HScrollBar46.LargeChange = 1
        Me.HScrollBar46.Location = New System.Drawing.Point(225, 275)
        Me.HScrollBar46.Maximum = 9
        Me.HScrollBar46.Name = "HScrollBar46"
        Me.HScrollBar46.Size = New System.Drawing.Size(77, 17)
        Me.HScrollBar46.TabIndex = 320
        Me.HScrollBar46.Value = 1
        '
        'Label211
        '
        Me.Label211.AutoSize = True
        Me.Label211.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label211.Location = New System.Drawing.Point(196, 277)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(29, 13)
        Me.Label211.TabIndex = 322
        Me.Label211.Text = "Step"
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label208.Location = New System.Drawing.Point(305, 142)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(13, 13)
        Me.Label208.TabIndex = 318
        Me.Label208.Text = "1"
        '
        'HScrollBar45
        '
        Me.HScrollBar45.LargeChange = 1
        Me.HScrollBar45.Location = New System.Drawing.Point(225, 140)
        Me.HScrollBar45.Maximum = 9
        Me.HScrollBar45.Name = "HScrollBar45"
        Me.HScrollBar45.Size = New System.Drawing.Size(77, 17)
        Me.HScrollBar45.TabIndex = 317
        Me.HScrollBar45.Value = 1
        '
        'Label207
        '
        Me.Label207.BackColor = System.Drawing.Color.LightGray
        Me.Label207.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label207.ForeColor = System.Drawing.Color.Black
        Me.Label207.Location = New System.Drawing.Point(149, 275)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(15, 17)
        Me.Label207.TabIndex = 316
        Me.Label207.Text = ">"
        Me.Label207.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label206
        '
        Me.Label206.BackColor = System.Drawing.Color.LightGray
        Me.Label206.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label206.ForeColor = System.Drawing.Color.Black
        Me.Label206.Location = New System.Drawing.Point(87, 275)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(15, 17)
        Me.Label206.TabIndex = 315
        Me.Label206.Text = "<"
        Me.Label206.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label204
        '
        Me.Label204.BackColor = System.Drawing.Color.LightGray
        Me.Label204.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label204.ForeColor = System.Drawing.Color.Black
        Me.Label204.Location = New System.Drawing.Point(149, 140)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(15, 17)
        Me.Label204.TabIndex = 313
        Me.Label204.Text = ">"
        Me.Label204.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label205
        '
        Me.Label205.BackColor = System.Drawing.Color.LightGray
        Me.Label205.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label205.ForeColor = System.Drawing.Color.Black
        Me.Label205.Location = New System.Drawing.Point(87, 140)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(15, 17)
        Me.Label205.TabIndex = 314
        Me.Label205.Text = "<"
        Me.Label205.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label202.Location = New System.Drawing.Point(167, 277)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(19, 13)
        Me.Label202.TabIndex = 312
        Me.Label202.Text = "80"
        '
        'Button161
        '
        Me.Button161.BackColor = System.Drawing.Color.LightGray
        Me.Button161.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button161.Location = New System.Drawing.Point(63, 273)
        Me.Button161.Name = "Button161"
        Me.Button161.Size = New System.Drawing.Size(23, 21)
        Me.Button161.TabIndex = 311
        Me.Button161.Text = "C"
        Me.Button161.UseVisualStyleBackColor = False
        '
        'Button160
        '
        Me.Button160.BackColor = System.Drawing.Color.LightGray
        Me.Button160.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button160.Location = New System.Drawing.Point(63, 138)
        Me.Button160.Name = "Button160"
        Me.Button160.Size = New System.Drawing.Size(23, 21)
        Me.Button160.TabIndex = 310
        Me.Button160.Text = "C"
        Me.Button160.UseVisualStyleBackColor = False
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.ForeColor = System.Drawing.Color.PowderBlue
        Me.Label183.Location = New System.Drawing.Point(167, 142)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(19, 13)
        Me.Label183.TabIndex = 309
        Me.Label183.Text = "80"
        '
        'HScrollBar44
        '
        Me.HScrollBar44.LargeChange = 1
        Me.HScrollBar44.Location = New System.Drawing.Point(87, 275)
        Me.HScrollBar44.Maximum = 170
        Me.HScrollBar44.Minimum = 1
        Me.HScrollBar44.Name = "HScrollBar44"
        Me.HScrollBar44.Size = New System.Drawing.Size(77, 17)
        Me.HScrollBar44.TabIndex = 308
        Me.HScrollBar44.Value = 80
        '
        'Button159
        '
        Me.Button159.BackColor = System.Drawing.Color.LightGray
        Me.Button159.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button159.Location = New System.Drawing.Point(3, 273)
        Me.Button159.Name = "Button159"
        Me.Button159.Size = New System.Drawing.Size(59, 21)
        Me.Button159.TabIndex = 307
        Me.Button159.Text = "VC-tune"
        Me.Button159.UseVisualStyleBackColor = False
        '
        'HScrollBar43
        '
        Me.HScrollBar43.LargeChange = 1
        Me.HScrollBar43.Location = New System.Drawing.Point(87, 140)
        Me.HScrollBar43.Maximum = 170
        Me.HScrollBar43.Minimum = 1
        Me.HScrollBar43.Name = "HScrollBar43"
        Me.HScrollBar43.Size = New System.Drawing.Size(77, 17)
        Me.HScrollBar43.TabIndex = 305
        Me.HScrollBar43.Value = 80
        '
        'Button156
        '
        Me.Button156.BackColor = System.Drawing.Color.LightGray
        Me.Button156.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button156.Location = New System.Drawing.Point(3, 138)
        Me.Button156.Name = "Button156"
        Me.Button156.Size = New System.Drawing.Size(59, 21)
        Me.Button156.TabIndex = 304
        Me.Button156.Text = "VC-tune"
        Me.Button156.UseVisualStyleBackColor = False
        '
        'GbAPF
        '
        Me.GbAPF.Controls.Add(Me.RbApf2)
        Me.GbAPF.Controls.Add(Me.RbApf1)
        Me.GbAPF.Controls.Add(Me.RbApf0)
        Me.GbAPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GbAPF.ForeColor = System.Drawing.Color.PowderBlue
        Me.GbAPF.Location = New System.Drawing.Point(224, 3)
        Me.GbAPF.Name = "GbAPF"
        Me.GbAPF.Size = New System.Drawing.Size(167, 32)
        Me.GbAPF.TabIndex = 302
        Me.GbAPF.TabStop = False
        Me.GbAPF.Text = "APF Main/Sub"
        '
        'RbApf2
        '
        Me.RbApf2.AutoSize = True
        Me.RbApf2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbApf2.ForeColor = System.Drawing.Color.PowderBlue
        Me.RbApf2.Location = New System.Drawing.Point(117, 12)
        Me.RbApf2.Name = "RbApf2"
        Me.RbApf2.Size = New System.Drawing.Size(42, 16)
        Me.RbApf2.TabIndex = 2
        Me.RbApf2.TabStop = True
        Me.RbApf2.Text = "WID"
        Me.RbApf2.UseVisualStyleBackColor = True
        '
        'RbApf1
        '
        Me.RbApf1.AutoSize = True
        Me.RbApf1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbApf1.ForeColor = System.Drawing.Color.PowderBlue
        Me.RbApf1.Location = New System.Drawing.Point(60, 12)
        Me.RbApf1.Name = "RbApf1"
        Me.RbApf1.Size = New System.Drawing.Size(45, 16)
        Me.RbApf1.TabIndex = 1
        Me.RbApf1.TabStop = True
        Me.RbApf1.Text = "MED"
        Me.RbApf1.UseVisualStyleBackColor = True
        '
        'RbApf0
        '
        Me.RbApf0.AutoSize = True
        Me.RbApf0.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbApf0.ForeColor = System.Drawing.Color.PowderBlue
        Me.RbApf0.Location = New System.Drawing.Point(4, 12)
        Me.RbApf0.Name = "RbApf0"
        Me.RbApf0.Size = New System.Drawing.Size(44, 16)
        Me.RbApf0.TabIndex = 0
        Me.RbApf0.TabStop = True
        Me.RbApf0.Text = "NAR"
        Me.RbApf0.UseVisualStyleBackColor = True
        '
        'Button142
        '
        Me.Button142.BackColor = System.Drawing.Color.LightGray
        Me.Button142.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button142.Location = New System.Drawing.Point(224, 173)
        Me.Button142.Name = "Button142"
        Me.Button142.Size = New System.Drawing.Size(45, 21)
        Me.Button142.TabIndex = 301
        Me.Button142.Tag = "test"
        Me.Button142.Text = "APF"
        Me.Button142.UseVisualStyleBackColor = False
        '
        'Button134
        '
        Me.Button134.BackColor = System.Drawing.Color.LightGray
        Me.Button134.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button134.Location = New System.Drawing.Point(224, 38)
        Me.Button134.Name = "Button134"
        Me.Button134.Size = New System.Drawing.Size(45, 21)
        Me.Button134.TabIndex = 294
        Me.Button134.Tag = "test"
        Me.Button134.Text = "APF"
        Me.Button134.UseVisualStyleBackColor = False
        '
        'Button96
        '
        Me.Button96.BackColor = System.Drawing.Color.LightGray
        Me.Button96.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button96.Location = New System.Drawing.Point(416, 253)
        Me.Button96.Name = "Button96"
        Me.Button96.Size = New System.Drawing.Size(45, 21)
        Me.Button96.TabIndex = 300
        Me.Button96.Tag = "test"
        Me.Button96.Text = "12 k"
        Me.Button96.UseVisualStyleBackColor = False
        '
        'Button97
        '
        Me.Button97.BackColor = System.Drawing.Color.LightGray
        Me.Button97.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button97.Location = New System.Drawing.Point(320, 253)
        Me.Button97.Name = "Button97"
        Me.Button97.Size = New System.Drawing.Size(45, 21)
        Me.Button97.TabIndex = 299
        Me.Button97.Tag = "test"
        Me.Button97.Text = "1.2 k"
        Me.Button97.UseVisualStyleBackColor = False
        '
        'Button98
        '
        Me.Button98.BackColor = System.Drawing.Color.LightGray
        Me.Button98.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button98.Location = New System.Drawing.Point(368, 253)
        Me.Button98.Name = "Button98"
        Me.Button98.Size = New System.Drawing.Size(45, 21)
        Me.Button98.TabIndex = 298
        Me.Button98.Tag = "test"
        Me.Button98.Text = "3 k"
    End Sub

End Class
