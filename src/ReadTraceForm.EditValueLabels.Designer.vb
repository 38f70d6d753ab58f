Partial Class ReadTraceForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()


        '
        'EditReadPeak5PreampLabel
        '
        Me.EditReadPeak5PreampLabel.Location = New System.Drawing.Point(492, 163)
        Me.EditReadPeak5PreampLabel.Name = "EditReadPeak5PreampLabel"
        Me.EditReadPeak5PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak5PreampLabel.Size = New System.Drawing.Size(37, 12)
        Me.EditReadPeak5PreampLabel.TabIndex = 181
        Me.EditReadPeak5PreampLabel.Text = "--"
        Me.EditReadPeak5PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak4PreampLabel
        '
        Me.EditReadPeak4PreampLabel.Location = New System.Drawing.Point(492, 142)
        Me.EditReadPeak4PreampLabel.Name = "EditReadPeak4PreampLabel"
        Me.EditReadPeak4PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak4PreampLabel.Size = New System.Drawing.Size(37, 12)
        Me.EditReadPeak4PreampLabel.TabIndex = 180
        Me.EditReadPeak4PreampLabel.Text = "--"
        Me.EditReadPeak4PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak3PreampLabel
        '
        Me.EditReadPeak3PreampLabel.Location = New System.Drawing.Point(492, 122)
        Me.EditReadPeak3PreampLabel.Name = "EditReadPeak3PreampLabel"
        Me.EditReadPeak3PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak3PreampLabel.Size = New System.Drawing.Size(37, 12)
        Me.EditReadPeak3PreampLabel.TabIndex = 179
        Me.EditReadPeak3PreampLabel.Text = "--"
        Me.EditReadPeak3PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak2PreampLabel
        '
        Me.EditReadPeak2PreampLabel.Location = New System.Drawing.Point(492, 102)
        Me.EditReadPeak2PreampLabel.Name = "EditReadPeak2PreampLabel"
        Me.EditReadPeak2PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak2PreampLabel.Size = New System.Drawing.Size(37, 12)
        Me.EditReadPeak2PreampLabel.TabIndex = 178
        Me.EditReadPeak2PreampLabel.Text = "--"
        Me.EditReadPeak2PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak1PreampLabel
        '
        Me.EditReadPeak1PreampLabel.Location = New System.Drawing.Point(492, 82)
        Me.EditReadPeak1PreampLabel.Name = "EditReadPeak1PreampLabel"
        Me.EditReadPeak1PreampLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak1PreampLabel.Size = New System.Drawing.Size(37, 12)
        Me.EditReadPeak1PreampLabel.TabIndex = 177
        Me.EditReadPeak1PreampLabel.Text = "--"
        Me.EditReadPeak1PreampLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak20CableLabel
        '
        Me.EditReadPeak20CableLabel.Location = New System.Drawing.Point(430, 462)
        Me.EditReadPeak20CableLabel.Name = "EditReadPeak20CableLabel"
        Me.EditReadPeak20CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak20CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak20CableLabel.TabIndex = 176
        Me.EditReadPeak20CableLabel.Text = "--"
        Me.EditReadPeak20CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak19CableLabel
        '
        Me.EditReadPeak19CableLabel.Location = New System.Drawing.Point(430, 442)
        Me.EditReadPeak19CableLabel.Name = "EditReadPeak19CableLabel"
        Me.EditReadPeak19CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak19CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak19CableLabel.TabIndex = 175
        Me.EditReadPeak19CableLabel.Text = "--"
        Me.EditReadPeak19CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak18CableLabel
        '
        Me.EditReadPeak18CableLabel.Location = New System.Drawing.Point(430, 422)
        Me.EditReadPeak18CableLabel.Name = "EditReadPeak18CableLabel"
        Me.EditReadPeak18CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak18CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak18CableLabel.TabIndex = 174
        Me.EditReadPeak18CableLabel.Text = "--"
        Me.EditReadPeak18CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak17CableLabel
        '
        Me.EditReadPeak17CableLabel.Location = New System.Drawing.Point(430, 402)
        Me.EditReadPeak17CableLabel.Name = "EditReadPeak17CableLabel"
        Me.EditReadPeak17CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak17CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak17CableLabel.TabIndex = 173
        Me.EditReadPeak17CableLabel.Text = "--"
        Me.EditReadPeak17CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak16CableLabel
        '
        Me.EditReadPeak16CableLabel.Location = New System.Drawing.Point(430, 382)
        Me.EditReadPeak16CableLabel.Name = "EditReadPeak16CableLabel"
        Me.EditReadPeak16CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak16CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak16CableLabel.TabIndex = 172
        Me.EditReadPeak16CableLabel.Text = "--"
        Me.EditReadPeak16CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak15CableLabel
        '
        Me.EditReadPeak15CableLabel.Location = New System.Drawing.Point(430, 362)
        Me.EditReadPeak15CableLabel.Name = "EditReadPeak15CableLabel"
        Me.EditReadPeak15CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak15CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak15CableLabel.TabIndex = 171
        Me.EditReadPeak15CableLabel.Text = "--"
        Me.EditReadPeak15CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak14CableLabel
        '
        Me.EditReadPeak14CableLabel.Location = New System.Drawing.Point(430, 342)
        Me.EditReadPeak14CableLabel.Name = "EditReadPeak14CableLabel"
        Me.EditReadPeak14CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak14CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak14CableLabel.TabIndex = 170
        Me.EditReadPeak14CableLabel.Text = "--"
        Me.EditReadPeak14CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak13CableLabel
        '
        Me.EditReadPeak13CableLabel.Location = New System.Drawing.Point(430, 322)
        Me.EditReadPeak13CableLabel.Name = "EditReadPeak13CableLabel"
        Me.EditReadPeak13CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak13CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak13CableLabel.TabIndex = 169
        Me.EditReadPeak13CableLabel.Text = "--"
        Me.EditReadPeak13CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak12CableLabel
        '
        Me.EditReadPeak12CableLabel.Location = New System.Drawing.Point(430, 302)
        Me.EditReadPeak12CableLabel.Name = "EditReadPeak12CableLabel"
        Me.EditReadPeak12CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak12CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak12CableLabel.TabIndex = 168
        Me.EditReadPeak12CableLabel.Text = "--"
        Me.EditReadPeak12CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak11CableLabel
        '
        Me.EditReadPeak11CableLabel.Location = New System.Drawing.Point(430, 282)
        Me.EditReadPeak11CableLabel.Name = "EditReadPeak11CableLabel"
        Me.EditReadPeak11CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak11CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak11CableLabel.TabIndex = 167
        Me.EditReadPeak11CableLabel.Text = "--"
        Me.EditReadPeak11CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak10CableLabel
        '
        Me.EditReadPeak10CableLabel.Location = New System.Drawing.Point(430, 262)
        Me.EditReadPeak10CableLabel.Name = "EditReadPeak10CableLabel"
        Me.EditReadPeak10CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak10CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak10CableLabel.TabIndex = 166
        Me.EditReadPeak10CableLabel.Text = "--"
        Me.EditReadPeak10CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak9CableLabel
        '
        Me.EditReadPeak9CableLabel.Location = New System.Drawing.Point(430, 241)
        Me.EditReadPeak9CableLabel.Name = "EditReadPeak9CableLabel"
        Me.EditReadPeak9CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak9CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak9CableLabel.TabIndex = 165
        Me.EditReadPeak9CableLabel.Text = "--"
        Me.EditReadPeak9CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak8CableLabel
        '
        Me.EditReadPeak8CableLabel.Location = New System.Drawing.Point(430, 222)
        Me.EditReadPeak8CableLabel.Name = "EditReadPeak8CableLabel"
        Me.EditReadPeak8CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak8CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak8CableLabel.TabIndex = 164
        Me.EditReadPeak8CableLabel.Text = "--"
        Me.EditReadPeak8CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak7CableLabel
        '
        Me.EditReadPeak7CableLabel.Location = New System.Drawing.Point(430, 202)
        Me.EditReadPeak7CableLabel.Name = "EditReadPeak7CableLabel"
        Me.EditReadPeak7CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak7CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak7CableLabel.TabIndex = 163
        Me.EditReadPeak7CableLabel.Text = "--"
        Me.EditReadPeak7CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak6CableLabel
        '
        Me.EditReadPeak6CableLabel.Location = New System.Drawing.Point(430, 182)
        Me.EditReadPeak6CableLabel.Name = "EditReadPeak6CableLabel"
        Me.EditReadPeak6CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak6CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak6CableLabel.TabIndex = 162
        Me.EditReadPeak6CableLabel.Text = "--"
        Me.EditReadPeak6CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak5CableLabel
        '
        Me.EditReadPeak5CableLabel.Location = New System.Drawing.Point(430, 163)
        Me.EditReadPeak5CableLabel.Name = "EditReadPeak5CableLabel"
        Me.EditReadPeak5CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak5CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak5CableLabel.TabIndex = 161
        Me.EditReadPeak5CableLabel.Text = "--"
        Me.EditReadPeak5CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak4CableLabel
        '
        Me.EditReadPeak4CableLabel.Location = New System.Drawing.Point(430, 142)
        Me.EditReadPeak4CableLabel.Name = "EditReadPeak4CableLabel"
        Me.EditReadPeak4CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak4CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak4CableLabel.TabIndex = 160
        Me.EditReadPeak4CableLabel.Text = "--"
        Me.EditReadPeak4CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak3CableLabel
        '
        Me.EditReadPeak3CableLabel.Location = New System.Drawing.Point(430, 122)
        Me.EditReadPeak3CableLabel.Name = "EditReadPeak3CableLabel"
        Me.EditReadPeak3CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak3CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak3CableLabel.TabIndex = 159
        Me.EditReadPeak3CableLabel.Text = "--"
        Me.EditReadPeak3CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak2CableLabel
        '
        Me.EditReadPeak2CableLabel.Location = New System.Drawing.Point(430, 102)
        Me.EditReadPeak2CableLabel.Name = "EditReadPeak2CableLabel"
        Me.EditReadPeak2CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak2CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak2CableLabel.TabIndex = 158
        Me.EditReadPeak2CableLabel.Text = "--"
        Me.EditReadPeak2CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak1CableLabel
        '
        Me.EditReadPeak1CableLabel.Location = New System.Drawing.Point(430, 82)
        Me.EditReadPeak1CableLabel.Name = "EditReadPeak1CableLabel"
        Me.EditReadPeak1CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak1CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak1CableLabel.TabIndex = 157
        Me.EditReadPeak1CableLabel.Text = "--"
        Me.EditReadPeak1CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak20ProbeLabel
        '
        Me.EditReadPeak20ProbeLabel.Location = New System.Drawing.Point(363, 462)
        Me.EditReadPeak20ProbeLabel.Name = "EditReadPeak20ProbeLabel"
        Me.EditReadPeak20ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak20ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak20ProbeLabel.TabIndex = 156
        Me.EditReadPeak20ProbeLabel.Text = "--"
        Me.EditReadPeak20ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak19ProbeLabel
        '
        Me.EditReadPeak19ProbeLabel.Location = New System.Drawing.Point(363, 442)
        Me.EditReadPeak19ProbeLabel.Name = "EditReadPeak19ProbeLabel"
        Me.EditReadPeak19ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak19ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak19ProbeLabel.TabIndex = 155
        Me.EditReadPeak19ProbeLabel.Text = "--"
        Me.EditReadPeak19ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak18ProbeLabel
        '
        Me.EditReadPeak18ProbeLabel.Location = New System.Drawing.Point(363, 422)
        Me.EditReadPeak18ProbeLabel.Name = "EditReadPeak18ProbeLabel"
        Me.EditReadPeak18ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak18ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak18ProbeLabel.TabIndex = 154
        Me.EditReadPeak18ProbeLabel.Text = "--"
        Me.EditReadPeak18ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak17ProbeLabel
        '
        Me.EditReadPeak17ProbeLabel.Location = New System.Drawing.Point(363, 402)
        Me.EditReadPeak17ProbeLabel.Name = "EditReadPeak17ProbeLabel"
        Me.EditReadPeak17ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak17ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak17ProbeLabel.TabIndex = 153
        Me.EditReadPeak17ProbeLabel.Text = "--"
        Me.EditReadPeak17ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak16ProbeLabel
        '
        Me.EditReadPeak16ProbeLabel.Location = New System.Drawing.Point(363, 382)
        Me.EditReadPeak16ProbeLabel.Name = "EditReadPeak16ProbeLabel"
        Me.EditReadPeak16ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak16ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak16ProbeLabel.TabIndex = 152
        Me.EditReadPeak16ProbeLabel.Text = "--"
        Me.EditReadPeak16ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak15ProbeLabel
        '
        Me.EditReadPeak15ProbeLabel.Location = New System.Drawing.Point(363, 362)
        Me.EditReadPeak15ProbeLabel.Name = "EditReadPeak15ProbeLabel"
        Me.EditReadPeak15ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak15ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak15ProbeLabel.TabIndex = 151
        Me.EditReadPeak15ProbeLabel.Text = "--"
        Me.EditReadPeak15ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak14ProbeLabel
        '
        Me.EditReadPeak14ProbeLabel.Location = New System.Drawing.Point(363, 342)
        Me.EditReadPeak14ProbeLabel.Name = "EditReadPeak14ProbeLabel"
        Me.EditReadPeak14ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak14ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak14ProbeLabel.TabIndex = 150
        Me.EditReadPeak14ProbeLabel.Text = "--"
        Me.EditReadPeak14ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak13ProbeLabel
        '
        Me.EditReadPeak13ProbeLabel.Location = New System.Drawing.Point(363, 322)
        Me.EditReadPeak13ProbeLabel.Name = "EditReadPeak13ProbeLabel"
        Me.EditReadPeak13ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak13ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak13ProbeLabel.TabIndex = 149
        Me.EditReadPeak13ProbeLabel.Text = "--"
        Me.EditReadPeak13ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak12ProbeLabel
        '
        Me.EditReadPeak12ProbeLabel.Location = New System.Drawing.Point(363, 302)
        Me.EditReadPeak12ProbeLabel.Name = "EditReadPeak12ProbeLabel"
        Me.EditReadPeak12ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak12ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak12ProbeLabel.TabIndex = 148
        Me.EditReadPeak12ProbeLabel.Text = "--"
        Me.EditReadPeak12ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak11ProbeLabel
        '
        Me.EditReadPeak11ProbeLabel.Location = New System.Drawing.Point(363, 282)
        Me.EditReadPeak11ProbeLabel.Name = "EditReadPeak11ProbeLabel"
        Me.EditReadPeak11ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak11ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak11ProbeLabel.TabIndex = 147
        Me.EditReadPeak11ProbeLabel.Text = "--"
        Me.EditReadPeak11ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak10ProbeLabel
        '
        Me.EditReadPeak10ProbeLabel.Location = New System.Drawing.Point(363, 262)
        Me.EditReadPeak10ProbeLabel.Name = "EditReadPeak10ProbeLabel"
        Me.EditReadPeak10ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak10ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak10ProbeLabel.TabIndex = 146
        Me.EditReadPeak10ProbeLabel.Text = "--"
        Me.EditReadPeak10ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak9ProbeLabel
        '
        Me.EditReadPeak9ProbeLabel.Location = New System.Drawing.Point(363, 241)
        Me.EditReadPeak9ProbeLabel.Name = "EditReadPeak9ProbeLabel"
        Me.EditReadPeak9ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak9ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak9ProbeLabel.TabIndex = 145
        Me.EditReadPeak9ProbeLabel.Text = "--"
        Me.EditReadPeak9ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak8ProbeLabel
        '
        Me.EditReadPeak8ProbeLabel.Location = New System.Drawing.Point(363, 222)
        Me.EditReadPeak8ProbeLabel.Name = "EditReadPeak8ProbeLabel"
        Me.EditReadPeak8ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak8ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak8ProbeLabel.TabIndex = 144
        Me.EditReadPeak8ProbeLabel.Text = "--"
        Me.EditReadPeak8ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak7ProbeLabel
        '
        Me.EditReadPeak7ProbeLabel.Location = New System.Drawing.Point(363, 202)
        Me.EditReadPeak7ProbeLabel.Name = "EditReadPeak7ProbeLabel"
        Me.EditReadPeak7ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak7ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak7ProbeLabel.TabIndex = 143
        Me.EditReadPeak7ProbeLabel.Text = "--"
        Me.EditReadPeak7ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak6ProbeLabel
        '
        Me.EditReadPeak6ProbeLabel.Location = New System.Drawing.Point(363, 182)
        Me.EditReadPeak6ProbeLabel.Name = "EditReadPeak6ProbeLabel"
        Me.EditReadPeak6ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak6ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak6ProbeLabel.TabIndex = 142
        Me.EditReadPeak6ProbeLabel.Text = "--"
        Me.EditReadPeak6ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak5ProbeLabel
        '
        Me.EditReadPeak5ProbeLabel.Location = New System.Drawing.Point(363, 163)
        Me.EditReadPeak5ProbeLabel.Name = "EditReadPeak5ProbeLabel"
        Me.EditReadPeak5ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak5ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak5ProbeLabel.TabIndex = 141
        Me.EditReadPeak5ProbeLabel.Text = "--"
        Me.EditReadPeak5ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak4ProbeLabel
        '
        Me.EditReadPeak4ProbeLabel.Location = New System.Drawing.Point(363, 142)
        Me.EditReadPeak4ProbeLabel.Name = "EditReadPeak4ProbeLabel"
        Me.EditReadPeak4ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak4ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak4ProbeLabel.TabIndex = 140
        Me.EditReadPeak4ProbeLabel.Text = "--"
        Me.EditReadPeak4ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak3ProbeLabel
        '
        Me.EditReadPeak3ProbeLabel.Location = New System.Drawing.Point(363, 122)
        Me.EditReadPeak3ProbeLabel.Name = "EditReadPeak3ProbeLabel"
        Me.EditReadPeak3ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak3ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak3ProbeLabel.TabIndex = 139
        Me.EditReadPeak3ProbeLabel.Text = "--"
        Me.EditReadPeak3ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak2ProbeLabel
        '
        Me.EditReadPeak2ProbeLabel.Location = New System.Drawing.Point(363, 102)
        Me.EditReadPeak2ProbeLabel.Name = "EditReadPeak2ProbeLabel"
        Me.EditReadPeak2ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak2ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak2ProbeLabel.TabIndex = 138
        Me.EditReadPeak2ProbeLabel.Text = "--"
        Me.EditReadPeak2ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadPeak1ProbeLabel
        '
        Me.EditReadPeak1ProbeLabel.Location = New System.Drawing.Point(363, 82)
        Me.EditReadPeak1ProbeLabel.Name = "EditReadPeak1ProbeLabel"
        Me.EditReadPeak1ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadPeak1ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.EditReadPeak1ProbeLabel.TabIndex = 137
        Me.EditReadPeak1ProbeLabel.Text = "--"
        Me.EditReadPeak1ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadAmp20Label
        '
        Me.EditReadAmp20Label.Location = New System.Drawing.Point(307, 462)
        Me.EditReadAmp20Label.Name = "EditReadAmp20Label"
        Me.EditReadAmp20Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadAmp20Label.Size = New System.Drawing.Size(42, 12)
        Me.EditReadAmp20Label.TabIndex = 136
        Me.EditReadAmp20Label.Text = "--"
        Me.EditReadAmp20Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadAmp19Label
        '
        Me.EditReadAmp19Label.Location = New System.Drawing.Point(307, 442)
        Me.EditReadAmp19Label.Name = "EditReadAmp19Label"
        Me.EditReadAmp19Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadAmp19Label.Size = New System.Drawing.Size(42, 12)
        Me.EditReadAmp19Label.TabIndex = 135
        Me.EditReadAmp19Label.Text = "--"
        Me.EditReadAmp19Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadAmp18Label
        '
        Me.EditReadAmp18Label.Location = New System.Drawing.Point(307, 422)
        Me.EditReadAmp18Label.Name = "EditReadAmp18Label"
        Me.EditReadAmp18Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadAmp18Label.Size = New System.Drawing.Size(42, 12)
        Me.EditReadAmp18Label.TabIndex = 134
        Me.EditReadAmp18Label.Text = "--"
        Me.EditReadAmp18Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadAmp17Label
        '
        Me.EditReadAmp17Label.Location = New System.Drawing.Point(307, 402)
        Me.EditReadAmp17Label.Name = "EditReadAmp17Label"
        Me.EditReadAmp17Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadAmp17Label.Size = New System.Drawing.Size(42, 12)
        Me.EditReadAmp17Label.TabIndex = 133
        Me.EditReadAmp17Label.Text = "--"
        Me.EditReadAmp17Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadAmp16Label
        '
        Me.EditReadAmp16Label.Location = New System.Drawing.Point(307, 382)
        Me.EditReadAmp16Label.Name = "EditReadAmp16Label"
        Me.EditReadAmp16Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadAmp16Label.Size = New System.Drawing.Size(42, 12)
        Me.EditReadAmp16Label.TabIndex = 132
        Me.EditReadAmp16Label.Text = "--"
        Me.EditReadAmp16Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadAmp15Label
        '
        Me.EditReadAmp15Label.Location = New System.Drawing.Point(307, 362)
        Me.EditReadAmp15Label.Name = "EditReadAmp15Label"
        Me.EditReadAmp15Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadAmp15Label.Size = New System.Drawing.Size(42, 12)
        Me.EditReadAmp15Label.TabIndex = 131
        Me.EditReadAmp15Label.Text = "--"
        Me.EditReadAmp15Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadAmp14Label
        '
        Me.EditReadAmp14Label.Location = New System.Drawing.Point(307, 342)
        Me.EditReadAmp14Label.Name = "EditReadAmp14Label"
        Me.EditReadAmp14Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadAmp14Label.Size = New System.Drawing.Size(42, 12)
        Me.EditReadAmp14Label.TabIndex = 130
        Me.EditReadAmp14Label.Text = "--"
        Me.EditReadAmp14Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadAmp13Label
        '
        Me.EditReadAmp13Label.Location = New System.Drawing.Point(307, 322)
        Me.EditReadAmp13Label.Name = "EditReadAmp13Label"
        Me.EditReadAmp13Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadAmp13Label.Size = New System.Drawing.Size(42, 12)
        Me.EditReadAmp13Label.TabIndex = 129
        Me.EditReadAmp13Label.Text = "--"
        Me.EditReadAmp13Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadAmp12Label
        '
        Me.EditReadAmp12Label.Location = New System.Drawing.Point(307, 302)
        Me.EditReadAmp12Label.Name = "EditReadAmp12Label"
        Me.EditReadAmp12Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadAmp12Label.Size = New System.Drawing.Size(42, 12)
        Me.EditReadAmp12Label.TabIndex = 128
        Me.EditReadAmp12Label.Text = "--"
        Me.EditReadAmp12Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadAmp11Label
        '
        Me.EditReadAmp11Label.Location = New System.Drawing.Point(307, 282)
        Me.EditReadAmp11Label.Name = "EditReadAmp11Label"
        Me.EditReadAmp11Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadAmp11Label.Size = New System.Drawing.Size(42, 12)
        Me.EditReadAmp11Label.TabIndex = 127
        Me.EditReadAmp11Label.Text = "--"
        Me.EditReadAmp11Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadAmp10Label
        '
        Me.EditReadAmp10Label.Location = New System.Drawing.Point(307, 262)
        Me.EditReadAmp10Label.Name = "EditReadAmp10Label"
        Me.EditReadAmp10Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadAmp10Label.Size = New System.Drawing.Size(42, 12)
        Me.EditReadAmp10Label.TabIndex = 126
        Me.EditReadAmp10Label.Text = "--"
        Me.EditReadAmp10Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadAmp9Label
        '
        Me.EditReadAmp9Label.Location = New System.Drawing.Point(307, 241)
        Me.EditReadAmp9Label.Name = "EditReadAmp9Label"
        Me.EditReadAmp9Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadAmp9Label.Size = New System.Drawing.Size(42, 12)
        Me.EditReadAmp9Label.TabIndex = 125
        Me.EditReadAmp9Label.Text = "--"
        Me.EditReadAmp9Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadAmp8Label
        '
        Me.EditReadAmp8Label.Location = New System.Drawing.Point(307, 222)
        Me.EditReadAmp8Label.Name = "EditReadAmp8Label"
        Me.EditReadAmp8Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadAmp8Label.Size = New System.Drawing.Size(42, 12)
        Me.EditReadAmp8Label.TabIndex = 124
        Me.EditReadAmp8Label.Text = "--"
        Me.EditReadAmp8Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadAmp7Label
        '
        Me.EditReadAmp7Label.Location = New System.Drawing.Point(307, 202)
        Me.EditReadAmp7Label.Name = "EditReadAmp7Label"
        Me.EditReadAmp7Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadAmp7Label.Size = New System.Drawing.Size(42, 12)
        Me.EditReadAmp7Label.TabIndex = 123
        Me.EditReadAmp7Label.Text = "--"
        Me.EditReadAmp7Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadAmp6Label
        '
        Me.EditReadAmp6Label.Location = New System.Drawing.Point(307, 182)
        Me.EditReadAmp6Label.Name = "EditReadAmp6Label"
        Me.EditReadAmp6Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadAmp6Label.Size = New System.Drawing.Size(42, 12)
        Me.EditReadAmp6Label.TabIndex = 122
        Me.EditReadAmp6Label.Text = "--"
        Me.EditReadAmp6Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadAmp5Label
        '
        Me.EditReadAmp5Label.Location = New System.Drawing.Point(307, 163)
        Me.EditReadAmp5Label.Name = "EditReadAmp5Label"
        Me.EditReadAmp5Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadAmp5Label.Size = New System.Drawing.Size(42, 12)
        Me.EditReadAmp5Label.TabIndex = 121
        Me.EditReadAmp5Label.Text = "--"
        Me.EditReadAmp5Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadAmp4Label
        '
        Me.EditReadAmp4Label.Location = New System.Drawing.Point(307, 142)
        Me.EditReadAmp4Label.Name = "EditReadAmp4Label"
        Me.EditReadAmp4Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadAmp4Label.Size = New System.Drawing.Size(42, 12)
        Me.EditReadAmp4Label.TabIndex = 120
        Me.EditReadAmp4Label.Text = "--"
        Me.EditReadAmp4Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadAmp3Label
        '
        Me.EditReadAmp3Label.Location = New System.Drawing.Point(307, 122)
        Me.EditReadAmp3Label.Name = "EditReadAmp3Label"
        Me.EditReadAmp3Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadAmp3Label.Size = New System.Drawing.Size(42, 12)
        Me.EditReadAmp3Label.TabIndex = 119
        Me.EditReadAmp3Label.Text = "--"
        Me.EditReadAmp3Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadAmp2Label
        '
        Me.EditReadAmp2Label.Location = New System.Drawing.Point(307, 102)
        Me.EditReadAmp2Label.Name = "EditReadAmp2Label"
        Me.EditReadAmp2Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadAmp2Label.Size = New System.Drawing.Size(42, 12)
        Me.EditReadAmp2Label.TabIndex = 118
        Me.EditReadAmp2Label.Text = "--"
        Me.EditReadAmp2Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditReadAmp1Label
        '
        Me.EditReadAmp1Label.Location = New System.Drawing.Point(307, 82)
        Me.EditReadAmp1Label.Name = "EditReadAmp1Label"
        Me.EditReadAmp1Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditReadAmp1Label.Size = New System.Drawing.Size(42, 12)
        Me.EditReadAmp1Label.TabIndex = 117
        Me.EditReadAmp1Label.Text = "--"
        Me.EditReadAmp1Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditLimit20Label
        '
        Me.EditLimit20Label.Location = New System.Drawing.Point(240, 462)
        Me.EditLimit20Label.Name = "EditLimit20Label"
        Me.EditLimit20Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditLimit20Label.Size = New System.Drawing.Size(42, 12)
        Me.EditLimit20Label.TabIndex = 116
        Me.EditLimit20Label.Text = "--"
        Me.EditLimit20Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditLimit19Label
        '
        Me.EditLimit19Label.Location = New System.Drawing.Point(240, 442)
        Me.EditLimit19Label.Name = "EditLimit19Label"
        Me.EditLimit19Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditLimit19Label.Size = New System.Drawing.Size(42, 12)
        Me.EditLimit19Label.TabIndex = 115
        Me.EditLimit19Label.Text = "--"
        Me.EditLimit19Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditLimit18Label
        '
        Me.EditLimit18Label.Location = New System.Drawing.Point(240, 422)
        Me.EditLimit18Label.Name = "EditLimit18Label"
        Me.EditLimit18Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditLimit18Label.Size = New System.Drawing.Size(42, 12)
        Me.EditLimit18Label.TabIndex = 114
        Me.EditLimit18Label.Text = "--"
        Me.EditLimit18Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditLimit17Label
        '
        Me.EditLimit17Label.Location = New System.Drawing.Point(240, 402)
        Me.EditLimit17Label.Name = "EditLimit17Label"
        Me.EditLimit17Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditLimit17Label.Size = New System.Drawing.Size(42, 12)
        Me.EditLimit17Label.TabIndex = 113
        Me.EditLimit17Label.Text = "--"
        Me.EditLimit17Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditLimit16Label
        '
        Me.EditLimit16Label.Location = New System.Drawing.Point(240, 382)
        Me.EditLimit16Label.Name = "EditLimit16Label"
        Me.EditLimit16Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditLimit16Label.Size = New System.Drawing.Size(42, 12)
        Me.EditLimit16Label.TabIndex = 112
        Me.EditLimit16Label.Text = "--"
        Me.EditLimit16Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditLimit15Label
        '
        Me.EditLimit15Label.Location = New System.Drawing.Point(240, 362)
        Me.EditLimit15Label.Name = "EditLimit15Label"
        Me.EditLimit15Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditLimit15Label.Size = New System.Drawing.Size(42, 12)
        Me.EditLimit15Label.TabIndex = 111
        Me.EditLimit15Label.Text = "--"
        Me.EditLimit15Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditLimit14Label
        '
        Me.EditLimit14Label.Location = New System.Drawing.Point(240, 342)
        Me.EditLimit14Label.Name = "EditLimit14Label"
        Me.EditLimit14Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditLimit14Label.Size = New System.Drawing.Size(42, 12)
        Me.EditLimit14Label.TabIndex = 110
        Me.EditLimit14Label.Text = "--"
        Me.EditLimit14Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditLimit13Label
        '
        Me.EditLimit13Label.Location = New System.Drawing.Point(240, 322)
        Me.EditLimit13Label.Name = "EditLimit13Label"
        Me.EditLimit13Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditLimit13Label.Size = New System.Drawing.Size(42, 12)
        Me.EditLimit13Label.TabIndex = 109
        Me.EditLimit13Label.Text = "--"
        Me.EditLimit13Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditLimit12Label
        '
        Me.EditLimit12Label.Location = New System.Drawing.Point(240, 302)
        Me.EditLimit12Label.Name = "EditLimit12Label"
        Me.EditLimit12Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditLimit12Label.Size = New System.Drawing.Size(42, 12)
        Me.EditLimit12Label.TabIndex = 108
        Me.EditLimit12Label.Text = "--"
        Me.EditLimit12Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditLimit11Label
        '
        Me.EditLimit11Label.Location = New System.Drawing.Point(240, 282)
        Me.EditLimit11Label.Name = "EditLimit11Label"
        Me.EditLimit11Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditLimit11Label.Size = New System.Drawing.Size(42, 12)
        Me.EditLimit11Label.TabIndex = 107
        Me.EditLimit11Label.Text = "--"
        Me.EditLimit11Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditLimit10Label
        '
        Me.EditLimit10Label.Location = New System.Drawing.Point(240, 262)
        Me.EditLimit10Label.Name = "EditLimit10Label"
        Me.EditLimit10Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditLimit10Label.Size = New System.Drawing.Size(42, 12)
        Me.EditLimit10Label.TabIndex = 106
        Me.EditLimit10Label.Text = "--"
        Me.EditLimit10Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditLimit9Label
        '
        Me.EditLimit9Label.Location = New System.Drawing.Point(240, 241)
        Me.EditLimit9Label.Name = "EditLimit9Label"
        Me.EditLimit9Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditLimit9Label.Size = New System.Drawing.Size(42, 12)
        Me.EditLimit9Label.TabIndex = 105
        Me.EditLimit9Label.Text = "--"
        Me.EditLimit9Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditLimit8Label
        '
        Me.EditLimit8Label.Location = New System.Drawing.Point(240, 222)
        Me.EditLimit8Label.Name = "EditLimit8Label"
        Me.EditLimit8Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditLimit8Label.Size = New System.Drawing.Size(42, 12)
        Me.EditLimit8Label.TabIndex = 104
        Me.EditLimit8Label.Text = "--"
        Me.EditLimit8Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditLimit7Label
        '
        Me.EditLimit7Label.Location = New System.Drawing.Point(240, 202)
        Me.EditLimit7Label.Name = "EditLimit7Label"
        Me.EditLimit7Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditLimit7Label.Size = New System.Drawing.Size(42, 12)
        Me.EditLimit7Label.TabIndex = 103
        Me.EditLimit7Label.Text = "--"
        Me.EditLimit7Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditLimit6Label
        '
        Me.EditLimit6Label.Location = New System.Drawing.Point(240, 182)
        Me.EditLimit6Label.Name = "EditLimit6Label"
        Me.EditLimit6Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditLimit6Label.Size = New System.Drawing.Size(42, 12)
        Me.EditLimit6Label.TabIndex = 102
        Me.EditLimit6Label.Text = "--"
        Me.EditLimit6Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditLimit5Label
        '
        Me.EditLimit5Label.Location = New System.Drawing.Point(240, 163)
        Me.EditLimit5Label.Name = "EditLimit5Label"
        Me.EditLimit5Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditLimit5Label.Size = New System.Drawing.Size(42, 12)
        Me.EditLimit5Label.TabIndex = 101
        Me.EditLimit5Label.Text = "--"
        Me.EditLimit5Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditLimit4Label
        '
        Me.EditLimit4Label.Location = New System.Drawing.Point(240, 142)
        Me.EditLimit4Label.Name = "EditLimit4Label"
        Me.EditLimit4Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditLimit4Label.Size = New System.Drawing.Size(42, 12)
        Me.EditLimit4Label.TabIndex = 100
        Me.EditLimit4Label.Text = "--"
        Me.EditLimit4Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditLimit3Label
        '
        Me.EditLimit3Label.Location = New System.Drawing.Point(240, 122)
        Me.EditLimit3Label.Name = "EditLimit3Label"
        Me.EditLimit3Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditLimit3Label.Size = New System.Drawing.Size(42, 12)
        Me.EditLimit3Label.TabIndex = 99
        Me.EditLimit3Label.Text = "--"
        Me.EditLimit3Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditLimit2Label
        '
        Me.EditLimit2Label.Location = New System.Drawing.Point(240, 102)
        Me.EditLimit2Label.Name = "EditLimit2Label"
        Me.EditLimit2Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditLimit2Label.Size = New System.Drawing.Size(42, 12)
        Me.EditLimit2Label.TabIndex = 98
        Me.EditLimit2Label.Text = "--"
        Me.EditLimit2Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditLimit1Label
        '
        Me.EditLimit1Label.Location = New System.Drawing.Point(240, 82)
        Me.EditLimit1Label.Name = "EditLimit1Label"
        Me.EditLimit1Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditLimit1Label.Size = New System.Drawing.Size(42, 12)
        Me.EditLimit1Label.TabIndex = 97
        Me.EditLimit1Label.Text = "--"
        Me.EditLimit1Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditOver20Label
        '
        Me.EditOver20Label.Location = New System.Drawing.Point(177, 462)
        Me.EditOver20Label.Name = "EditOver20Label"
        Me.EditOver20Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditOver20Label.Size = New System.Drawing.Size(42, 12)
        Me.EditOver20Label.TabIndex = 96
        Me.EditOver20Label.Text = "--"
        Me.EditOver20Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditOver19Label
        '
        Me.EditOver19Label.Location = New System.Drawing.Point(177, 442)
        Me.EditOver19Label.Name = "EditOver19Label"
        Me.EditOver19Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditOver19Label.Size = New System.Drawing.Size(42, 12)
        Me.EditOver19Label.TabIndex = 95
        Me.EditOver19Label.Text = "--"
        Me.EditOver19Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditOver18Label
        '
        Me.EditOver18Label.Location = New System.Drawing.Point(177, 422)
        Me.EditOver18Label.Name = "EditOver18Label"
        Me.EditOver18Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditOver18Label.Size = New System.Drawing.Size(42, 12)
        Me.EditOver18Label.TabIndex = 94
        Me.EditOver18Label.Text = "--"
        Me.EditOver18Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditOver17Label
        '
        Me.EditOver17Label.Location = New System.Drawing.Point(177, 402)
        Me.EditOver17Label.Name = "EditOver17Label"
        Me.EditOver17Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditOver17Label.Size = New System.Drawing.Size(42, 12)
        Me.EditOver17Label.TabIndex = 93
        Me.EditOver17Label.Text = "--"
        Me.EditOver17Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditOver16Label
        '
        Me.EditOver16Label.Location = New System.Drawing.Point(177, 382)
        Me.EditOver16Label.Name = "EditOver16Label"
        Me.EditOver16Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditOver16Label.Size = New System.Drawing.Size(42, 12)
        Me.EditOver16Label.TabIndex = 92
        Me.EditOver16Label.Text = "--"
        Me.EditOver16Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditOver15Label
        '
        Me.EditOver15Label.Location = New System.Drawing.Point(177, 362)
        Me.EditOver15Label.Name = "EditOver15Label"
        Me.EditOver15Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditOver15Label.Size = New System.Drawing.Size(42, 12)
        Me.EditOver15Label.TabIndex = 91
        Me.EditOver15Label.Text = "--"
        Me.EditOver15Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditOver14Label
        '
        Me.EditOver14Label.Location = New System.Drawing.Point(177, 342)
        Me.EditOver14Label.Name = "EditOver14Label"
        Me.EditOver14Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditOver14Label.Size = New System.Drawing.Size(42, 12)
        Me.EditOver14Label.TabIndex = 90
        Me.EditOver14Label.Text = "--"
        Me.EditOver14Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditOver13Label
        '
        Me.EditOver13Label.Location = New System.Drawing.Point(177, 322)
        Me.EditOver13Label.Name = "EditOver13Label"
        Me.EditOver13Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditOver13Label.Size = New System.Drawing.Size(42, 12)
        Me.EditOver13Label.TabIndex = 89
        Me.EditOver13Label.Text = "--"
        Me.EditOver13Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditOver12Label
        '
        Me.EditOver12Label.Location = New System.Drawing.Point(177, 302)
        Me.EditOver12Label.Name = "EditOver12Label"
        Me.EditOver12Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditOver12Label.Size = New System.Drawing.Size(42, 12)
        Me.EditOver12Label.TabIndex = 88
        Me.EditOver12Label.Text = "--"
        Me.EditOver12Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditOver11Label
        '
        Me.EditOver11Label.Location = New System.Drawing.Point(177, 282)
        Me.EditOver11Label.Name = "EditOver11Label"
        Me.EditOver11Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditOver11Label.Size = New System.Drawing.Size(42, 12)
        Me.EditOver11Label.TabIndex = 87
        Me.EditOver11Label.Text = "--"
        Me.EditOver11Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditOver10Label
        '
        Me.EditOver10Label.Location = New System.Drawing.Point(177, 262)
        Me.EditOver10Label.Name = "EditOver10Label"
        Me.EditOver10Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditOver10Label.Size = New System.Drawing.Size(42, 12)
        Me.EditOver10Label.TabIndex = 86
        Me.EditOver10Label.Text = "--"
        Me.EditOver10Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditOver9Label
        '
        Me.EditOver9Label.Location = New System.Drawing.Point(177, 241)
        Me.EditOver9Label.Name = "EditOver9Label"
        Me.EditOver9Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditOver9Label.Size = New System.Drawing.Size(42, 12)
        Me.EditOver9Label.TabIndex = 85
        Me.EditOver9Label.Text = "--"
        Me.EditOver9Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditOver8Label
        '
        Me.EditOver8Label.Location = New System.Drawing.Point(177, 222)
        Me.EditOver8Label.Name = "EditOver8Label"
        Me.EditOver8Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditOver8Label.Size = New System.Drawing.Size(42, 12)
        Me.EditOver8Label.TabIndex = 84
        Me.EditOver8Label.Text = "--"
        Me.EditOver8Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditOver7Label
        '
        Me.EditOver7Label.Location = New System.Drawing.Point(177, 202)
        Me.EditOver7Label.Name = "EditOver7Label"
        Me.EditOver7Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditOver7Label.Size = New System.Drawing.Size(42, 12)
        Me.EditOver7Label.TabIndex = 83
        Me.EditOver7Label.Text = "--"
        Me.EditOver7Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditOver6Label
        '
        Me.EditOver6Label.Location = New System.Drawing.Point(177, 182)
        Me.EditOver6Label.Name = "EditOver6Label"
        Me.EditOver6Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditOver6Label.Size = New System.Drawing.Size(42, 12)
        Me.EditOver6Label.TabIndex = 82
        Me.EditOver6Label.Text = "--"
        Me.EditOver6Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditOver5Label
        '
        Me.EditOver5Label.Location = New System.Drawing.Point(177, 163)
        Me.EditOver5Label.Name = "EditOver5Label"
        Me.EditOver5Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditOver5Label.Size = New System.Drawing.Size(42, 12)
        Me.EditOver5Label.TabIndex = 81
        Me.EditOver5Label.Text = "--"
        Me.EditOver5Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditOver4Label
        '
        Me.EditOver4Label.Location = New System.Drawing.Point(177, 142)
        Me.EditOver4Label.Name = "EditOver4Label"
        Me.EditOver4Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditOver4Label.Size = New System.Drawing.Size(42, 12)
        Me.EditOver4Label.TabIndex = 80
        Me.EditOver4Label.Text = "--"
        Me.EditOver4Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'EditOver3Label
        '
        Me.EditOver3Label.Location = New System.Drawing.Point(177, 122)
        Me.EditOver3Label.Name = "EditOver3Label"
    End Sub

End Class
