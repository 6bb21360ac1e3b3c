Partial Public Class EvdeRa_00001
    Inherits System.Windows.Forms.Form

#Region "Vom Designer generierter Code"

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()

        'TextBox_L_Strom_EUR_1001
        '
        Me.TextBox_L_Strom_EUR_1001.Location = New System.Drawing.Point(304, 40)
        Me.TextBox_L_Strom_EUR_1001.Name = "TextBox_L_Strom_EUR_1001"
        Me.TextBox_L_Strom_EUR_1001.Size = New System.Drawing.Size(83, 20)
        Me.TextBox_L_Strom_EUR_1001.TabIndex = 0
        Me.TextBox_L_Strom_EUR_1001.Text = "1001"
        Me.TextBox_L_Strom_EUR_1001.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(393, 101)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(23, 16)
        Me.Label89.TabIndex = 7
        Me.Label89.Text = "[€]"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(393, 41)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(23, 16)
        Me.Label82.TabIndex = 206
        Me.Label82.Text = "[€]"
        '
        'TextBox_L_Strom_EUR_1004
        '
        Me.TextBox_L_Strom_EUR_1004.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_L_Strom_EUR_1004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_Strom_EUR_1004.Location = New System.Drawing.Point(304, 100)
        Me.TextBox_L_Strom_EUR_1004.Name = "TextBox_L_Strom_EUR_1004"
        Me.TextBox_L_Strom_EUR_1004.Size = New System.Drawing.Size(83, 20)
        Me.TextBox_L_Strom_EUR_1004.TabIndex = 6
        Me.TextBox_L_Strom_EUR_1004.Text = "1004"
        Me.TextBox_L_Strom_EUR_1004.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(236, 24)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(58, 13)
        Me.Label104.TabIndex = 197
        Me.Label104.Text = "El. Strom"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox_L_1016
        '
        Me.TextBox_L_1016.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_L_1016.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_1016.Location = New System.Drawing.Point(304, 213)
        Me.TextBox_L_1016.Name = "TextBox_L_1016"
        Me.TextBox_L_1016.Size = New System.Drawing.Size(83, 20)
        Me.TextBox_L_1016.TabIndex = 10
        Me.TextBox_L_1016.Text = "1016"
        Me.TextBox_L_1016.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_L_Strom_EUR_1006
        '
        Me.TextBox_L_Strom_EUR_1006.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_L_Strom_EUR_1006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_Strom_EUR_1006.Location = New System.Drawing.Point(304, 140)
        Me.TextBox_L_Strom_EUR_1006.Name = "TextBox_L_Strom_EUR_1006"
        Me.TextBox_L_Strom_EUR_1006.Size = New System.Drawing.Size(83, 20)
        Me.TextBox_L_Strom_EUR_1006.TabIndex = 10
        Me.TextBox_L_Strom_EUR_1006.Text = "1006"
        Me.TextBox_L_Strom_EUR_1006.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_1015
        '
        Me.Label_1015.AutoSize = True
        Me.Label_1015.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_1015.Location = New System.Drawing.Point(194, 196)
        Me.Label_1015.Name = "Label_1015"
        Me.Label_1015.Size = New System.Drawing.Size(100, 13)
        Me.Label_1015.TabIndex = 197
        Me.Label_1015.Text = "Managementprämie"
        Me.Label_1015.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_1005
        '
        Me.Label_1005.AutoSize = True
        Me.Label_1005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_1005.Location = New System.Drawing.Point(230, 125)
        Me.Label_1005.Name = "Label_1005"
        Me.Label_1005.Size = New System.Drawing.Size(64, 13)
        Me.Label_1005.TabIndex = 197
        Me.Label_1005.Text = "Gülle-Bonus"
        Me.Label_1005.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_1018
        '
        Me.Label_1018.AutoSize = True
        Me.Label_1018.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_1018.Location = New System.Drawing.Point(200, 236)
        Me.Label_1018.Name = "Label_1018"
        Me.Label_1018.Size = New System.Drawing.Size(94, 13)
        Me.Label_1018.TabIndex = 197
        Me.Label_1018.Text = "Direktvermarktung"
        Me.Label_1018.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_1017
        '
        Me.Label_1017.AutoSize = True
        Me.Label_1017.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_1017.Location = New System.Drawing.Point(224, 256)
        Me.Label_1017.Name = "Label_1017"
        Me.Label_1017.Size = New System.Drawing.Size(70, 13)
        Me.Label_1017.TabIndex = 197
        Me.Label_1017.Text = "Regelenergie"
        Me.Label_1017.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_1007
        '
        Me.Label_1007.AutoSize = True
        Me.Label_1007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_1007.Location = New System.Drawing.Point(229, 165)
        Me.Label_1007.Name = "Label_1007"
        Me.Label_1007.Size = New System.Drawing.Size(65, 13)
        Me.Label_1007.TabIndex = 197
        Me.Label_1007.Text = "LaPF-Bonus"
        Me.Label_1007.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox_L_1015
        '
        Me.TextBox_L_1015.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_L_1015.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_1015.Location = New System.Drawing.Point(304, 193)
        Me.TextBox_L_1015.Name = "TextBox_L_1015"
        Me.TextBox_L_1015.Size = New System.Drawing.Size(83, 20)
        Me.TextBox_L_1015.TabIndex = 8
        Me.TextBox_L_1015.Text = "1015"
        Me.TextBox_L_1015.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_1016
        '
        Me.Label_1016.AutoSize = True
        Me.Label_1016.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_1016.Location = New System.Drawing.Point(233, 216)
        Me.Label_1016.Name = "Label_1016"
        Me.Label_1016.Size = New System.Drawing.Size(61, 13)
        Me.Label_1016.TabIndex = 197
        Me.Label_1016.Text = "Flex-Prämie"
        Me.Label_1016.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox_L_Strom_EUR_1005
        '
        Me.TextBox_L_Strom_EUR_1005.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_L_Strom_EUR_1005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_Strom_EUR_1005.Location = New System.Drawing.Point(304, 120)
        Me.TextBox_L_Strom_EUR_1005.Name = "TextBox_L_Strom_EUR_1005"
        Me.TextBox_L_Strom_EUR_1005.Size = New System.Drawing.Size(83, 20)
        Me.TextBox_L_Strom_EUR_1005.TabIndex = 8
        Me.TextBox_L_Strom_EUR_1005.Text = "1005"
        Me.TextBox_L_Strom_EUR_1005.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_1006
        '
        Me.Label_1006.AutoSize = True
        Me.Label_1006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_1006.Location = New System.Drawing.Point(219, 145)
        Me.Label_1006.Name = "Label_1006"
        Me.Label_1006.Size = New System.Drawing.Size(75, 13)
        Me.Label_1006.TabIndex = 197
        Me.Label_1006.Text = "TA-Luft-Bonus"
        Me.Label_1006.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox_L_1018
        '
        Me.TextBox_L_1018.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_L_1018.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_1018.Location = New System.Drawing.Point(304, 233)
        Me.TextBox_L_1018.Name = "TextBox_L_1018"
        Me.TextBox_L_1018.Size = New System.Drawing.Size(83, 20)
        Me.TextBox_L_1018.TabIndex = 12
        Me.TextBox_L_1018.Text = "1018"
        Me.TextBox_L_1018.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_L_1017
        '
        Me.TextBox_L_1017.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_L_1017.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_1017.Location = New System.Drawing.Point(304, 253)
        Me.TextBox_L_1017.Name = "TextBox_L_1017"
        Me.TextBox_L_1017.Size = New System.Drawing.Size(83, 20)
        Me.TextBox_L_1017.TabIndex = 12
        Me.TextBox_L_1017.Text = "1017"
        Me.TextBox_L_1017.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_1004
        '
        Me.Label_1004.AutoSize = True
        Me.Label_1004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_1004.Location = New System.Drawing.Point(199, 105)
        Me.Label_1004.Name = "Label_1004"
        Me.Label_1004.Size = New System.Drawing.Size(95, 13)
        Me.Label_1004.TabIndex = 197
        Me.Label_1004.Text = "Innovations-Bonus"
        Me.Label_1004.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox_L_Strom_EUR_1007
        '
        Me.TextBox_L_Strom_EUR_1007.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_L_Strom_EUR_1007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_Strom_EUR_1007.Location = New System.Drawing.Point(304, 160)
        Me.TextBox_L_Strom_EUR_1007.Name = "TextBox_L_Strom_EUR_1007"
        Me.TextBox_L_Strom_EUR_1007.Size = New System.Drawing.Size(83, 20)
        Me.TextBox_L_Strom_EUR_1007.TabIndex = 12
        Me.TextBox_L_Strom_EUR_1007.Text = "1007"
        Me.TextBox_L_Strom_EUR_1007.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_1001
        '
        Me.Label_1001.AutoSize = True
        Me.Label_1001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_1001.Location = New System.Drawing.Point(210, 45)
        Me.Label_1001.Name = "Label_1001"
        Me.Label_1001.Size = New System.Drawing.Size(84, 13)
        Me.Label_1001.TabIndex = 197
        Me.Label_1001.Text = "Grundvergütung"
        Me.Label_1001.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_1003
        '
        Me.Label_1003.AutoSize = True
        Me.Label_1003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_1003.Location = New System.Drawing.Point(229, 85)
        Me.Label_1003.Name = "Label_1003"
        Me.Label_1003.Size = New System.Drawing.Size(65, 13)
        Me.Label_1003.TabIndex = 197
        Me.Label_1003.Text = "KWK-Bonus"
        Me.Label_1003.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox_L_Strom_EUR_kWh_1001
        '
        Me.TextBox_L_Strom_EUR_kWh_1001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_Strom_EUR_kWh_1001.Location = New System.Drawing.Point(636, 40)
        Me.TextBox_L_Strom_EUR_kWh_1001.Name = "TextBox_L_Strom_EUR_kWh_1001"
        Me.TextBox_L_Strom_EUR_kWh_1001.ReadOnly = True
        Me.TextBox_L_Strom_EUR_kWh_1001.Size = New System.Drawing.Size(50, 20)
        Me.TextBox_L_Strom_EUR_kWh_1001.TabIndex = 240
        Me.TextBox_L_Strom_EUR_kWh_1001.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_1002
        '
        Me.Label_1002.AutoSize = True
        Me.Label_1002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_1002.Location = New System.Drawing.Point(212, 65)
        Me.Label_1002.Name = "Label_1002"
        Me.Label_1002.Size = New System.Drawing.Size(82, 13)
        Me.Label_1002.TabIndex = 197
        Me.Label_1002.Text = "NawaRo-Bonus"
        Me.Label_1002.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox_L_Strom_EUR_kWh_1002
        '
        Me.TextBox_L_Strom_EUR_kWh_1002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_Strom_EUR_kWh_1002.Location = New System.Drawing.Point(636, 60)
        Me.TextBox_L_Strom_EUR_kWh_1002.Name = "TextBox_L_Strom_EUR_kWh_1002"
        Me.TextBox_L_Strom_EUR_kWh_1002.ReadOnly = True
        Me.TextBox_L_Strom_EUR_kWh_1002.Size = New System.Drawing.Size(50, 20)
        Me.TextBox_L_Strom_EUR_kWh_1002.TabIndex = 240
        Me.TextBox_L_Strom_EUR_kWh_1002.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_L_Strom_EUR_kWh_1005
        '
        Me.TextBox_L_Strom_EUR_kWh_1005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_Strom_EUR_kWh_1005.Location = New System.Drawing.Point(636, 120)
        Me.TextBox_L_Strom_EUR_kWh_1005.Name = "TextBox_L_Strom_EUR_kWh_1005"
        Me.TextBox_L_Strom_EUR_kWh_1005.ReadOnly = True
        Me.TextBox_L_Strom_EUR_kWh_1005.Size = New System.Drawing.Size(50, 20)
        Me.TextBox_L_Strom_EUR_kWh_1005.TabIndex = 240
        Me.TextBox_L_Strom_EUR_kWh_1005.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_L_Strom_EUR_1003
        '
        Me.TextBox_L_Strom_EUR_1003.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_L_Strom_EUR_1003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_Strom_EUR_1003.Location = New System.Drawing.Point(304, 80)
        Me.TextBox_L_Strom_EUR_1003.Name = "TextBox_L_Strom_EUR_1003"
        Me.TextBox_L_Strom_EUR_1003.Size = New System.Drawing.Size(83, 20)
        Me.TextBox_L_Strom_EUR_1003.TabIndex = 4
        Me.TextBox_L_Strom_EUR_1003.Text = "1003"
        Me.TextBox_L_Strom_EUR_1003.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(692, 163)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(76, 13)
        Me.Label102.TabIndex = 201
        Me.Label102.Text = "[€-ct./kWh el.]"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.Location = New System.Drawing.Point(692, 145)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(76, 13)
        Me.Label101.TabIndex = 201
        Me.Label101.Text = "[€-ct./kWh el.]"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(692, 123)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(76, 13)
        Me.Label100.TabIndex = 201
        Me.Label100.Text = "[€-ct./kWh el.]"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(692, 101)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(76, 13)
        Me.Label98.TabIndex = 201
        Me.Label98.Text = "[€-ct./kWh el.]"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(692, 83)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(76, 13)
        Me.Label97.TabIndex = 201
        Me.Label97.Text = "[€-ct./kWh el.]"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(692, 63)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(76, 13)
        Me.Label94.TabIndex = 201
        Me.Label94.Text = "[€-ct./kWh el.]"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(692, 43)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(76, 13)
        Me.Label96.TabIndex = 201
        Me.Label96.Text = "[€-ct./kWh el.]"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TextBox_L_Strom_EUR_kWh_1003
        '
        Me.TextBox_L_Strom_EUR_kWh_1003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_Strom_EUR_kWh_1003.Location = New System.Drawing.Point(636, 80)
        Me.TextBox_L_Strom_EUR_kWh_1003.Name = "TextBox_L_Strom_EUR_kWh_1003"
        Me.TextBox_L_Strom_EUR_kWh_1003.ReadOnly = True
        Me.TextBox_L_Strom_EUR_kWh_1003.Size = New System.Drawing.Size(50, 20)
        Me.TextBox_L_Strom_EUR_kWh_1003.TabIndex = 240
        Me.TextBox_L_Strom_EUR_kWh_1003.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_L_Strom_EUR_kWh_1007
        '
        Me.TextBox_L_Strom_EUR_kWh_1007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_Strom_EUR_kWh_1007.Location = New System.Drawing.Point(636, 160)
        Me.TextBox_L_Strom_EUR_kWh_1007.Name = "TextBox_L_Strom_EUR_kWh_1007"
        Me.TextBox_L_Strom_EUR_kWh_1007.ReadOnly = True
        Me.TextBox_L_Strom_EUR_kWh_1007.Size = New System.Drawing.Size(50, 20)
        Me.TextBox_L_Strom_EUR_kWh_1007.TabIndex = 240
        Me.TextBox_L_Strom_EUR_kWh_1007.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_L_Strom_EUR_kWh_1004
        '
        Me.TextBox_L_Strom_EUR_kWh_1004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_Strom_EUR_kWh_1004.Location = New System.Drawing.Point(636, 100)
        Me.TextBox_L_Strom_EUR_kWh_1004.Name = "TextBox_L_Strom_EUR_kWh_1004"
        Me.TextBox_L_Strom_EUR_kWh_1004.ReadOnly = True
        Me.TextBox_L_Strom_EUR_kWh_1004.Size = New System.Drawing.Size(50, 20)
        Me.TextBox_L_Strom_EUR_kWh_1004.TabIndex = 240
        Me.TextBox_L_Strom_EUR_kWh_1004.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_L_Strom_EUR_1002
        '
        Me.TextBox_L_Strom_EUR_1002.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_L_Strom_EUR_1002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_Strom_EUR_1002.Location = New System.Drawing.Point(304, 60)
        Me.TextBox_L_Strom_EUR_1002.Name = "TextBox_L_Strom_EUR_1002"
        Me.TextBox_L_Strom_EUR_1002.Size = New System.Drawing.Size(83, 20)
        Me.TextBox_L_Strom_EUR_1002.TabIndex = 2
        Me.TextBox_L_Strom_EUR_1002.Text = "1002"
        Me.TextBox_L_Strom_EUR_1002.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(304, 24)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(22, 13)
        Me.Label95.TabIndex = 201
        Me.Label95.Text = "[€]"
        '
        'TextBox_L_Strom_EUR_kWh_1006
        '
        Me.TextBox_L_Strom_EUR_kWh_1006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_Strom_EUR_kWh_1006.Location = New System.Drawing.Point(636, 140)
        Me.TextBox_L_Strom_EUR_kWh_1006.Name = "TextBox_L_Strom_EUR_kWh_1006"
        Me.TextBox_L_Strom_EUR_kWh_1006.ReadOnly = True
        Me.TextBox_L_Strom_EUR_kWh_1006.Size = New System.Drawing.Size(50, 20)
        Me.TextBox_L_Strom_EUR_kWh_1006.TabIndex = 240
        Me.TextBox_L_Strom_EUR_kWh_1006.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Button_1008_Note)
        Me.GroupBox7.Controls.Add(Me.Button_1504_Note)
        Me.GroupBox7.Controls.Add(Me.Button_1012_Note)
        Me.GroupBox7.Controls.Add(Me.Button_1541_Note)
        Me.GroupBox7.Controls.Add(Me.TextBox_L_1008)
        Me.GroupBox7.Controls.Add(Me.Button_1502_Note)
        Me.GroupBox7.Controls.Add(Me.Button_1011_Note)
        Me.GroupBox7.Controls.Add(Me.Label50)
        Me.GroupBox7.Controls.Add(Me.Label28)
        Me.GroupBox7.Controls.Add(Me.Label99)
        Me.GroupBox7.Controls.Add(Me.Label_1008)
        Me.GroupBox7.Controls.Add(Me.TextBox_L_1502)
        Me.GroupBox7.Controls.Add(Me.Label35)
        Me.GroupBox7.Controls.Add(Me.TextBox_L_1504)
        Me.GroupBox7.Controls.Add(Me.Label_1011)
        Me.GroupBox7.Controls.Add(Me.Label125)
        Me.GroupBox7.Controls.Add(Me.TextBox_L_1012)
        Me.GroupBox7.Controls.Add(Me.TextBox_L_1011)
        Me.GroupBox7.Controls.Add(Me.Label25)
        Me.GroupBox7.Controls.Add(Me.Label_1012)
        Me.GroupBox7.Controls.Add(Me.Label168)
        Me.GroupBox7.Controls.Add(Me.Label55)
        Me.GroupBox7.Controls.Add(Me.TextBox_1502_Ass1)
        Me.GroupBox7.Controls.Add(Me.TextBox_1541)
        Me.GroupBox7.Controls.Add(Me.TextBox_1502_Ass2)
        Me.GroupBox7.Controls.Add(Me.Button_1502_Ass)
        Me.GroupBox7.Controls.Add(Me.Label124)
        Me.GroupBox7.Location = New System.Drawing.Point(9, 323)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(832, 84)
        Me.GroupBox7.TabIndex = 291
        Me.GroupBox7.TabStop = False
        '
        'Button_1008_Note
        '
        Me.Button_1008_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_1008_Note.FlatAppearance.BorderSize = 0
        Me.Button_1008_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_1008_Note.ForeColor = System.Drawing.Color.White
        Me.Button_1008_Note.Location = New System.Drawing.Point(384, 15)
        Me.Button_1008_Note.Name = "Button_1008_Note"
        Me.Button_1008_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_1008_Note.TabIndex = 310
        Me.Button_1008_Note.UseVisualStyleBackColor = False
        '
        'Button_1504_Note
        '
        Me.Button_1504_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_1504_Note.FlatAppearance.BorderSize = 0
        Me.Button_1504_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_1504_Note.ForeColor = System.Drawing.Color.White
        Me.Button_1504_Note.Location = New System.Drawing.Point(502, 58)
        Me.Button_1504_Note.Name = "Button_1504_Note"
        Me.Button_1504_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_1504_Note.TabIndex = 315
        Me.Button_1504_Note.UseVisualStyleBackColor = False
        '
        'Button_1012_Note
        '
        Me.Button_1012_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_1012_Note.FlatAppearance.BorderSize = 0
        Me.Button_1012_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_1012_Note.ForeColor = System.Drawing.Color.White
        Me.Button_1012_Note.Location = New System.Drawing.Point(384, 59)
        Me.Button_1012_Note.Name = "Button_1012_Note"
        Me.Button_1012_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_1012_Note.TabIndex = 312
        Me.Button_1012_Note.UseVisualStyleBackColor = False
        '
        'Button_1541_Note
        '
        Me.Button_1541_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_1541_Note.FlatAppearance.BorderSize = 0
        Me.Button_1541_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_1541_Note.ForeColor = System.Drawing.Color.White
        Me.Button_1541_Note.Location = New System.Drawing.Point(502, 37)
        Me.Button_1541_Note.Name = "Button_1541_Note"
        Me.Button_1541_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_1541_Note.TabIndex = 311
        Me.Button_1541_Note.UseVisualStyleBackColor = False
        '
        'TextBox_L_1008
        '
        Me.TextBox_L_1008.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_L_1008.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_1008.Location = New System.Drawing.Point(304, 10)
        Me.TextBox_L_1008.Name = "TextBox_L_1008"
        Me.TextBox_L_1008.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_L_1008.TabIndex = 0
        Me.TextBox_L_1008.Text = "1008"
        Me.TextBox_L_1008.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button_1502_Note
        '
        Me.Button_1502_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_1502_Note.FlatAppearance.BorderSize = 0
        Me.Button_1502_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_1502_Note.ForeColor = System.Drawing.Color.White
        Me.Button_1502_Note.Location = New System.Drawing.Point(382, 14)
        Me.Button_1502_Note.Name = "Button_1502_Note"
        Me.Button_1502_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_1502_Note.TabIndex = 314
        Me.Button_1502_Note.UseVisualStyleBackColor = False
        '
        'Button_1011_Note
        '
        Me.Button_1011_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_1011_Note.FlatAppearance.BorderSize = 0
        Me.Button_1011_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_1011_Note.ForeColor = System.Drawing.Color.White
        Me.Button_1011_Note.Location = New System.Drawing.Point(384, 37)
        Me.Button_1011_Note.Name = "Button_1011_Note"
        Me.Button_1011_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_1011_Note.TabIndex = 311
        Me.Button_1011_Note.UseVisualStyleBackColor = False
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(393, 35)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(23, 16)
        Me.Label50.TabIndex = 208
        Me.Label50.Text = "[€]"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Gray
        Me.Label28.Location = New System.Drawing.Point(670, 16)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(33, 13)
        Me.Label28.TabIndex = 289
        Me.Label28.Text = "[kWh]"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(393, 57)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(23, 16)
        Me.Label99.TabIndex = 5
        Me.Label99.Text = "[€]"
        '
        'Label_1008
        '
        Me.Label_1008.AutoSize = True
        Me.Label_1008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_1008.Location = New System.Drawing.Point(179, 15)
        Me.Label_1008.Name = "Label_1008"
        Me.Label_1008.Size = New System.Drawing.Size(119, 13)
        Me.Label_1008.TabIndex = 194
        Me.Label_1008.Text = "Wärme ""ab Anlage"""
        Me.Label_1008.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox_L_1502
        '
        Me.TextBox_L_1502.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_L_1502.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_1502.Location = New System.Drawing.Point(422, 10)
        Me.TextBox_L_1502.Name = "TextBox_L_1502"
        Me.TextBox_L_1502.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_L_1502.TabIndex = 1
        Me.TextBox_L_1502.Text = "1502"
        Me.TextBox_L_1502.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(393, 13)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(23, 16)
        Me.Label35.TabIndex = 206
        Me.Label35.Text = "[€]"
        '
        'TextBox_L_1504
        '
        Me.TextBox_L_1504.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_L_1504.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_L_1504.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_1504.Location = New System.Drawing.Point(422, 54)
        Me.TextBox_L_1504.Name = "TextBox_L_1504"
        Me.TextBox_L_1504.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_L_1504.TabIndex = 2
        Me.TextBox_L_1504.Text = "1504"
        Me.TextBox_L_1504.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_1011
        '
        Me.Label_1011.AutoSize = True
        Me.Label_1011.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_1011.Location = New System.Drawing.Point(226, 37)
        Me.Label_1011.Name = "Label_1011"
        Me.Label_1011.Size = New System.Drawing.Size(72, 13)
        Me.Label_1011.TabIndex = 195
        Me.Label_1011.Text = "Gasverkauf"
        Me.Label_1011.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.ForeColor = System.Drawing.Color.Gray
        Me.Label125.Location = New System.Drawing.Point(791, 16)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(42, 13)
        Me.Label125.TabIndex = 288
        Me.Label125.Text = "[€/kWh]"
        '
        'TextBox_L_1012
        '
        Me.TextBox_L_1012.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_L_1012.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_1012.Location = New System.Drawing.Point(304, 54)
        Me.TextBox_L_1012.Name = "TextBox_L_1012"
        Me.TextBox_L_1012.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_L_1012.TabIndex = 4
        Me.TextBox_L_1012.Text = "1012"
        Me.TextBox_L_1012.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_L_1011
        '
        Me.TextBox_L_1011.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_L_1011.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_1011.Location = New System.Drawing.Point(304, 32)
        Me.TextBox_L_1011.Name = "TextBox_L_1011"
        Me.TextBox_L_1011.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_L_1011.TabIndex = 2
        Me.TextBox_L_1011.Text = "1011"
        Me.TextBox_L_1011.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Gray
        Me.Label25.Location = New System.Drawing.Point(707, 16)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(12, 13)
        Me.Label25.TabIndex = 290
        Me.Label25.Text = "x"
        '
        'Label_1012
        '
        Me.Label_1012.AutoSize = True
        Me.Label_1012.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_1012.Location = New System.Drawing.Point(236, 59)
        Me.Label_1012.Name = "Label_1012"
        Me.Label_1012.Size = New System.Drawing.Size(62, 13)
        Me.Label_1012.TabIndex = 195
        Me.Label_1012.Text = "Sonstiges"
        Me.Label_1012.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label168.Location = New System.Drawing.Point(511, 57)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(23, 16)
        Me.Label168.TabIndex = 277
        Me.Label168.Text = "[€]"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(511, 35)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(23, 16)
        Me.Label55.TabIndex = 208
        Me.Label55.Text = "[€]"
        '
        'TextBox_1502_Ass1
        '
        Me.TextBox_1502_Ass1.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox_1502_Ass1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_1502_Ass1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_1502_Ass1.Location = New System.Drawing.Point(612, 13)
        Me.TextBox_1502_Ass1.Name = "TextBox_1502_Ass1"
        Me.TextBox_1502_Ass1.Size = New System.Drawing.Size(57, 18)
        Me.TextBox_1502_Ass1.TabIndex = 278
        Me.TextBox_1502_Ass1.Text = "1502_Ass1"
        Me.TextBox_1502_Ass1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_1541
        '
        Me.TextBox_1541.BackColor = System.Drawing.Color.White
        Me.TextBox_1541.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_1541.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_1541.Location = New System.Drawing.Point(422, 32)
        Me.TextBox_1541.Name = "TextBox_1541"
        Me.TextBox_1541.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_1541.TabIndex = 3
        Me.TextBox_1541.Text = "1541"
        Me.TextBox_1541.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_1502_Ass2
        '
        Me.TextBox_1502_Ass2.BackColor = System.Drawing.Color.Honeydew
        Me.TextBox_1502_Ass2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_1502_Ass2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_1502_Ass2.Location = New System.Drawing.Point(732, 13)
        Me.TextBox_1502_Ass2.Name = "TextBox_1502_Ass2"
        Me.TextBox_1502_Ass2.Size = New System.Drawing.Size(57, 18)
        Me.TextBox_1502_Ass2.TabIndex = 279
        Me.TextBox_1502_Ass2.Text = "1502_Ass2"
        Me.TextBox_1502_Ass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button_1502_Ass
        '
        Me.Button_1502_Ass.BackColor = System.Drawing.Color.Honeydew
        Me.Button_1502_Ass.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_1502_Ass.Location = New System.Drawing.Point(540, 11)
        Me.Button_1502_Ass.Name = "Button_1502_Ass"
        Me.Button_1502_Ass.Size = New System.Drawing.Size(53, 23)
        Me.Button_1502_Ass.TabIndex = 280
        Me.Button_1502_Ass.Text = "<<"
        Me.Button_1502_Ass.UseVisualStyleBackColor = False
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.Location = New System.Drawing.Point(511, 13)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(23, 16)
        Me.Label124.TabIndex = 276
        Me.Label124.Text = "[€]"
        '
        'TabPage_Leistungen_ExterneWaermenutzung
        '
        Me.TabPage_Leistungen_ExterneWaermenutzung.Controls.Add(Me.Panel_Leistungen_ExterneWaermenutzung)
        Me.TabPage_Leistungen_ExterneWaermenutzung.Controls.Add(Me.Label65)
        Me.TabPage_Leistungen_ExterneWaermenutzung.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_Leistungen_ExterneWaermenutzung.Name = "TabPage_Leistungen_ExterneWaermenutzung"
        Me.TabPage_Leistungen_ExterneWaermenutzung.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_Leistungen_ExterneWaermenutzung.Size = New System.Drawing.Size(847, 455)
        Me.TabPage_Leistungen_ExterneWaermenutzung.TabIndex = 4
        Me.TabPage_Leistungen_ExterneWaermenutzung.Text = ">> Zusatz: Externe Wärmenutzung"
        Me.TabPage_Leistungen_ExterneWaermenutzung.UseVisualStyleBackColor = True
        '
        'Panel_Leistungen_ExterneWaermenutzung
        '
        Me.Panel_Leistungen_ExterneWaermenutzung.Controls.Add(Me.GroupBox14)
        Me.Panel_Leistungen_ExterneWaermenutzung.Controls.Add(Me.Label64)
        Me.Panel_Leistungen_ExterneWaermenutzung.Controls.Add(Me.Label66)
        Me.Panel_Leistungen_ExterneWaermenutzung.Controls.Add(Me.Label129)
        Me.Panel_Leistungen_ExterneWaermenutzung.Controls.Add(Me.Label134)
        Me.Panel_Leistungen_ExterneWaermenutzung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Leistungen_ExterneWaermenutzung.Location = New System.Drawing.Point(3, 3)
        Me.Panel_Leistungen_ExterneWaermenutzung.Name = "Panel_Leistungen_ExterneWaermenutzung"
        Me.Panel_Leistungen_ExterneWaermenutzung.Size = New System.Drawing.Size(841, 449)
        Me.Panel_Leistungen_ExterneWaermenutzung.TabIndex = 262
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Button_70103_Note)
        Me.GroupBox14.Controls.Add(Me.Button_70101_Note)
        Me.GroupBox14.Controls.Add(Me.TextBox_L_70101)
        Me.GroupBox14.Controls.Add(Me.Label199)
        Me.GroupBox14.Controls.Add(Me.Label203)
        Me.GroupBox14.Controls.Add(Me.Label_70103)
        Me.GroupBox14.Controls.Add(Me.Label205)
        Me.GroupBox14.Controls.Add(Me.Button_70301_Note)
        Me.GroupBox14.Controls.Add(Me.Label_70101)
        Me.GroupBox14.Controls.Add(Me.Button_70303_Note)
        Me.GroupBox14.Controls.Add(Me.TextBox_L_70103)
        Me.GroupBox14.Controls.Add(Me.Label_70102)
        Me.GroupBox14.Controls.Add(Me.Button_70302_Note)
        Me.GroupBox14.Controls.Add(Me.TextBox_L_70303)
        Me.GroupBox14.Controls.Add(Me.Button_70102_Note)
        Me.GroupBox14.Controls.Add(Me.TextBox_L_70301)
        Me.GroupBox14.Controls.Add(Me.Label206)
        Me.GroupBox14.Controls.Add(Me.TextBox_L_70102)
        Me.GroupBox14.Controls.Add(Me.Label198)
        Me.GroupBox14.Controls.Add(Me.TextBox_L_70302)
        Me.GroupBox14.Controls.Add(Me.Label195)
        Me.GroupBox14.Location = New System.Drawing.Point(13, 33)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(825, 84)
        Me.GroupBox14.TabIndex = 0
        Me.GroupBox14.TabStop = False
        '
        'Button_70103_Note
        '
        Me.Button_70103_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_70103_Note.FlatAppearance.BorderSize = 0
        Me.Button_70103_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_70103_Note.ForeColor = System.Drawing.Color.White
        Me.Button_70103_Note.Location = New System.Drawing.Point(377, 60)
        Me.Button_70103_Note.Name = "Button_70103_Note"
        Me.Button_70103_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_70103_Note.TabIndex = 9
        Me.Button_70103_Note.UseVisualStyleBackColor = False
        '
        'Button_70101_Note
        '
        Me.Button_70101_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_70101_Note.FlatAppearance.BorderSize = 0
        Me.Button_70101_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_70101_Note.ForeColor = System.Drawing.Color.White
        Me.Button_70101_Note.Location = New System.Drawing.Point(377, 16)
        Me.Button_70101_Note.Name = "Button_70101_Note"
        Me.Button_70101_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_70101_Note.TabIndex = 1
        Me.Button_70101_Note.UseVisualStyleBackColor = False
        '
        'TextBox_L_70101
        '
        Me.TextBox_L_70101.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_L_70101.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_70101.Location = New System.Drawing.Point(297, 12)
        Me.TextBox_L_70101.Name = "TextBox_L_70101"
        Me.TextBox_L_70101.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_L_70101.TabIndex = 0
        Me.TextBox_L_70101.Text = "70101"
        Me.TextBox_L_70101.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label199.Location = New System.Drawing.Point(386, 59)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(23, 16)
        Me.Label199.TabIndex = 8
        Me.Label199.Text = "[€]"
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label203.Location = New System.Drawing.Point(386, 37)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(23, 16)
        Me.Label203.TabIndex = 263
        Me.Label203.Text = "[€]"
        '
        'Label_70103
        '
        Me.Label_70103.AutoSize = True
        Me.Label_70103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_70103.Location = New System.Drawing.Point(229, 61)
        Me.Label_70103.Name = "Label_70103"
        Me.Label_70103.Size = New System.Drawing.Size(62, 13)
        Me.Label_70103.TabIndex = 6
        Me.Label_70103.Text = "Sonstiges"
        Me.Label_70103.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label205
        '
        Me.Label205.AutoSize = True
        Me.Label205.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label205.Location = New System.Drawing.Point(386, 15)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(23, 16)
        Me.Label205.TabIndex = 2
        Me.Label205.Text = "[€]"
        '
        'Button_70301_Note
        '
        Me.Button_70301_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_70301_Note.FlatAppearance.BorderSize = 0
        Me.Button_70301_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_70301_Note.ForeColor = System.Drawing.Color.White
        Me.Button_70301_Note.Location = New System.Drawing.Point(495, 16)
        Me.Button_70301_Note.Name = "Button_70301_Note"
        Me.Button_70301_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_70301_Note.TabIndex = 316
        Me.Button_70301_Note.UseVisualStyleBackColor = False
        '
        'Label_70101
        '
        Me.Label_70101.AutoSize = True
        Me.Label_70101.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_70101.Location = New System.Drawing.Point(245, 17)
        Me.Label_70101.Name = "Label_70101"
        Me.Label_70101.Size = New System.Drawing.Size(46, 13)
        Me.Label_70101.TabIndex = 260
        Me.Label_70101.Text = "Wärme"
        Me.Label_70101.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button_70303_Note
        '
        Me.Button_70303_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button_70303_Note.FlatAppearance.BorderSize = 0
        Me.Button_70303_Note.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_70303_Note.ForeColor = System.Drawing.Color.White
        Me.Button_70303_Note.Location = New System.Drawing.Point(495, 60)
        Me.Button_70303_Note.Name = "Button_70303_Note"
        Me.Button_70303_Note.Size = New System.Drawing.Size(5, 5)
        Me.Button_70303_Note.TabIndex = 318
        Me.Button_70303_Note.UseVisualStyleBackColor = False
        '
        'TextBox_L_70103
        '
        Me.TextBox_L_70103.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TextBox_L_70103.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_L_70103.Location = New System.Drawing.Point(297, 56)
        Me.TextBox_L_70103.Name = "TextBox_L_70103"
        Me.TextBox_L_70103.Size = New System.Drawing.Size(83, 22)
        Me.TextBox_L_70103.TabIndex = 7
        Me.TextBox_L_70103.Text = "70103"
        Me.TextBox_L_70103.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_70102
        '
        Me.Label_70102.AutoSize = True
        Me.Label_70102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

#End Region

End Class
