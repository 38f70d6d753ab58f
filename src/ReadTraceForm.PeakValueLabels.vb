Partial Public Class ReadTraceForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'ReadPeak13CableLabel
        '
        Me.ReadPeak13CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak13CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak13CableLabel.TabIndex = 169
        Me.ReadPeak13CableLabel.Text = "--"
        Me.ReadPeak13CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak12CableLabel
        '
        Me.ReadPeak12CableLabel.Location = New System.Drawing.Point(430, 302)
        Me.ReadPeak12CableLabel.Name = "ReadPeak12CableLabel"
        Me.ReadPeak12CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak12CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak12CableLabel.TabIndex = 168
        Me.ReadPeak12CableLabel.Text = "--"
        Me.ReadPeak12CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak11CableLabel
        '
        Me.ReadPeak11CableLabel.Location = New System.Drawing.Point(430, 282)
        Me.ReadPeak11CableLabel.Name = "ReadPeak11CableLabel"
        Me.ReadPeak11CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak11CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak11CableLabel.TabIndex = 167
        Me.ReadPeak11CableLabel.Text = "--"
        Me.ReadPeak11CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak10CableLabel
        '
        Me.ReadPeak10CableLabel.Location = New System.Drawing.Point(430, 262)
        Me.ReadPeak10CableLabel.Name = "ReadPeak10CableLabel"
        Me.ReadPeak10CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak10CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak10CableLabel.TabIndex = 166
        Me.ReadPeak10CableLabel.Text = "--"
        Me.ReadPeak10CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak9CableLabel
        '
        Me.ReadPeak9CableLabel.Location = New System.Drawing.Point(430, 241)
        Me.ReadPeak9CableLabel.Name = "ReadPeak9CableLabel"
        Me.ReadPeak9CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak9CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak9CableLabel.TabIndex = 165
        Me.ReadPeak9CableLabel.Text = "--"
        Me.ReadPeak9CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak8CableLabel
        '
        Me.ReadPeak8CableLabel.Location = New System.Drawing.Point(430, 222)
        Me.ReadPeak8CableLabel.Name = "ReadPeak8CableLabel"
        Me.ReadPeak8CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak8CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak8CableLabel.TabIndex = 164
        Me.ReadPeak8CableLabel.Text = "--"
        Me.ReadPeak8CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak7CableLabel
        '
        Me.ReadPeak7CableLabel.Location = New System.Drawing.Point(430, 202)
        Me.ReadPeak7CableLabel.Name = "ReadPeak7CableLabel"
        Me.ReadPeak7CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak7CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak7CableLabel.TabIndex = 163
        Me.ReadPeak7CableLabel.Text = "--"
        Me.ReadPeak7CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak6CableLabel
        '
        Me.ReadPeak6CableLabel.Location = New System.Drawing.Point(430, 182)
        Me.ReadPeak6CableLabel.Name = "ReadPeak6CableLabel"
        Me.ReadPeak6CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak6CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak6CableLabel.TabIndex = 162
        Me.ReadPeak6CableLabel.Text = "--"
        Me.ReadPeak6CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak5CableLabel
        '
        Me.ReadPeak5CableLabel.Location = New System.Drawing.Point(430, 163)
        Me.ReadPeak5CableLabel.Name = "ReadPeak5CableLabel"
        Me.ReadPeak5CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak5CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak5CableLabel.TabIndex = 161
        Me.ReadPeak5CableLabel.Text = "--"
        Me.ReadPeak5CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak4CableLabel
        '
        Me.ReadPeak4CableLabel.Location = New System.Drawing.Point(430, 142)
        Me.ReadPeak4CableLabel.Name = "ReadPeak4CableLabel"
        Me.ReadPeak4CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak4CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak4CableLabel.TabIndex = 160
        Me.ReadPeak4CableLabel.Text = "--"
        Me.ReadPeak4CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak3CableLabel
        '
        Me.ReadPeak3CableLabel.Location = New System.Drawing.Point(430, 122)
        Me.ReadPeak3CableLabel.Name = "ReadPeak3CableLabel"
        Me.ReadPeak3CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak3CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak3CableLabel.TabIndex = 159
        Me.ReadPeak3CableLabel.Text = "--"
        Me.ReadPeak3CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak2CableLabel
        '
        Me.ReadPeak2CableLabel.Location = New System.Drawing.Point(430, 102)
        Me.ReadPeak2CableLabel.Name = "ReadPeak2CableLabel"
        Me.ReadPeak2CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak2CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak2CableLabel.TabIndex = 158
        Me.ReadPeak2CableLabel.Text = "--"
        Me.ReadPeak2CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak1CableLabel
        '
        Me.ReadPeak1CableLabel.Location = New System.Drawing.Point(430, 82)
        Me.ReadPeak1CableLabel.Name = "ReadPeak1CableLabel"
        Me.ReadPeak1CableLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak1CableLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak1CableLabel.TabIndex = 157
        Me.ReadPeak1CableLabel.Text = "--"
        Me.ReadPeak1CableLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak20ProbeLabel
        '
        Me.ReadPeak20ProbeLabel.Location = New System.Drawing.Point(371, 462)
        Me.ReadPeak20ProbeLabel.Name = "ReadPeak20ProbeLabel"
        Me.ReadPeak20ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak20ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak20ProbeLabel.TabIndex = 156
        Me.ReadPeak20ProbeLabel.Text = "--"
        Me.ReadPeak20ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak19ProbeLabel
        '
        Me.ReadPeak19ProbeLabel.Location = New System.Drawing.Point(371, 442)
        Me.ReadPeak19ProbeLabel.Name = "ReadPeak19ProbeLabel"
        Me.ReadPeak19ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak19ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak19ProbeLabel.TabIndex = 155
        Me.ReadPeak19ProbeLabel.Text = "--"
        Me.ReadPeak19ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak18ProbeLabel
        '
        Me.ReadPeak18ProbeLabel.Location = New System.Drawing.Point(371, 422)
        Me.ReadPeak18ProbeLabel.Name = "ReadPeak18ProbeLabel"
        Me.ReadPeak18ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak18ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak18ProbeLabel.TabIndex = 154
        Me.ReadPeak18ProbeLabel.Text = "--"
        Me.ReadPeak18ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak17ProbeLabel
        '
        Me.ReadPeak17ProbeLabel.Location = New System.Drawing.Point(371, 402)
        Me.ReadPeak17ProbeLabel.Name = "ReadPeak17ProbeLabel"
        Me.ReadPeak17ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak17ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak17ProbeLabel.TabIndex = 153
        Me.ReadPeak17ProbeLabel.Text = "--"
        Me.ReadPeak17ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak16ProbeLabel
        '
        Me.ReadPeak16ProbeLabel.Location = New System.Drawing.Point(371, 382)
        Me.ReadPeak16ProbeLabel.Name = "ReadPeak16ProbeLabel"
        Me.ReadPeak16ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak16ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak16ProbeLabel.TabIndex = 152
        Me.ReadPeak16ProbeLabel.Text = "--"
        Me.ReadPeak16ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak15ProbeLabel
        '
        Me.ReadPeak15ProbeLabel.Location = New System.Drawing.Point(371, 362)
        Me.ReadPeak15ProbeLabel.Name = "ReadPeak15ProbeLabel"
        Me.ReadPeak15ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak15ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak15ProbeLabel.TabIndex = 151
        Me.ReadPeak15ProbeLabel.Text = "--"
        Me.ReadPeak15ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak14ProbeLabel
        '
        Me.ReadPeak14ProbeLabel.Location = New System.Drawing.Point(371, 342)
        Me.ReadPeak14ProbeLabel.Name = "ReadPeak14ProbeLabel"
        Me.ReadPeak14ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak14ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak14ProbeLabel.TabIndex = 150
        Me.ReadPeak14ProbeLabel.Text = "--"
        Me.ReadPeak14ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak13ProbeLabel
        '
        Me.ReadPeak13ProbeLabel.Location = New System.Drawing.Point(371, 322)
        Me.ReadPeak13ProbeLabel.Name = "ReadPeak13ProbeLabel"
        Me.ReadPeak13ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak13ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak13ProbeLabel.TabIndex = 149
        Me.ReadPeak13ProbeLabel.Text = "--"
        Me.ReadPeak13ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak12ProbeLabel
        '
        Me.ReadPeak12ProbeLabel.Location = New System.Drawing.Point(371, 302)
        Me.ReadPeak12ProbeLabel.Name = "ReadPeak12ProbeLabel"
        Me.ReadPeak12ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak12ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak12ProbeLabel.TabIndex = 148
        Me.ReadPeak12ProbeLabel.Text = "--"
        Me.ReadPeak12ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak11ProbeLabel
        '
        Me.ReadPeak11ProbeLabel.Location = New System.Drawing.Point(371, 282)
        Me.ReadPeak11ProbeLabel.Name = "ReadPeak11ProbeLabel"
        Me.ReadPeak11ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak11ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak11ProbeLabel.TabIndex = 147
        Me.ReadPeak11ProbeLabel.Text = "--"
        Me.ReadPeak11ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak10ProbeLabel
        '
        Me.ReadPeak10ProbeLabel.Location = New System.Drawing.Point(371, 262)
        Me.ReadPeak10ProbeLabel.Name = "ReadPeak10ProbeLabel"
        Me.ReadPeak10ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak10ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak10ProbeLabel.TabIndex = 146
        Me.ReadPeak10ProbeLabel.Text = "--"
        Me.ReadPeak10ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak9ProbeLabel
        '
        Me.ReadPeak9ProbeLabel.Location = New System.Drawing.Point(371, 241)
        Me.ReadPeak9ProbeLabel.Name = "ReadPeak9ProbeLabel"
        Me.ReadPeak9ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak9ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak9ProbeLabel.TabIndex = 145
        Me.ReadPeak9ProbeLabel.Text = "--"
        Me.ReadPeak9ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak8ProbeLabel
        '
        Me.ReadPeak8ProbeLabel.Location = New System.Drawing.Point(371, 222)
        Me.ReadPeak8ProbeLabel.Name = "ReadPeak8ProbeLabel"
        Me.ReadPeak8ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak8ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak8ProbeLabel.TabIndex = 144
        Me.ReadPeak8ProbeLabel.Text = "--"
        Me.ReadPeak8ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak7ProbeLabel
        '
        Me.ReadPeak7ProbeLabel.Location = New System.Drawing.Point(371, 202)
        Me.ReadPeak7ProbeLabel.Name = "ReadPeak7ProbeLabel"
        Me.ReadPeak7ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak7ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak7ProbeLabel.TabIndex = 143
        Me.ReadPeak7ProbeLabel.Text = "--"
        Me.ReadPeak7ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak6ProbeLabel
        '
        Me.ReadPeak6ProbeLabel.Location = New System.Drawing.Point(371, 182)
        Me.ReadPeak6ProbeLabel.Name = "ReadPeak6ProbeLabel"
        Me.ReadPeak6ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak6ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak6ProbeLabel.TabIndex = 142
        Me.ReadPeak6ProbeLabel.Text = "--"
        Me.ReadPeak6ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak5ProbeLabel
        '
        Me.ReadPeak5ProbeLabel.Location = New System.Drawing.Point(371, 163)
        Me.ReadPeak5ProbeLabel.Name = "ReadPeak5ProbeLabel"
        Me.ReadPeak5ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak5ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak5ProbeLabel.TabIndex = 141
        Me.ReadPeak5ProbeLabel.Text = "--"
        Me.ReadPeak5ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak4ProbeLabel
        '
        Me.ReadPeak4ProbeLabel.Location = New System.Drawing.Point(371, 142)
        Me.ReadPeak4ProbeLabel.Name = "ReadPeak4ProbeLabel"
        Me.ReadPeak4ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak4ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak4ProbeLabel.TabIndex = 140
        Me.ReadPeak4ProbeLabel.Text = "--"
        Me.ReadPeak4ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak3ProbeLabel
        '
        Me.ReadPeak3ProbeLabel.Location = New System.Drawing.Point(371, 122)
        Me.ReadPeak3ProbeLabel.Name = "ReadPeak3ProbeLabel"
        Me.ReadPeak3ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak3ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak3ProbeLabel.TabIndex = 139
        Me.ReadPeak3ProbeLabel.Text = "--"
        Me.ReadPeak3ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak2ProbeLabel
        '
        Me.ReadPeak2ProbeLabel.Location = New System.Drawing.Point(371, 102)
        Me.ReadPeak2ProbeLabel.Name = "ReadPeak2ProbeLabel"
        Me.ReadPeak2ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak2ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak2ProbeLabel.TabIndex = 138
        Me.ReadPeak2ProbeLabel.Text = "--"
        Me.ReadPeak2ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak1ProbeLabel
        '
        Me.ReadPeak1ProbeLabel.Location = New System.Drawing.Point(371, 82)
        Me.ReadPeak1ProbeLabel.Name = "ReadPeak1ProbeLabel"
        Me.ReadPeak1ProbeLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak1ProbeLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak1ProbeLabel.TabIndex = 137
        Me.ReadPeak1ProbeLabel.Text = "--"
        Me.ReadPeak1ProbeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak20AmpLabel
        '
        Me.ReadPeak20AmpLabel.Location = New System.Drawing.Point(306, 462)
        Me.ReadPeak20AmpLabel.Name = "ReadPeak20AmpLabel"
        Me.ReadPeak20AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak20AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak20AmpLabel.TabIndex = 136
        Me.ReadPeak20AmpLabel.Text = "--"
        Me.ReadPeak20AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak19AmpLabel
        '
        Me.ReadPeak19AmpLabel.Location = New System.Drawing.Point(306, 442)
        Me.ReadPeak19AmpLabel.Name = "ReadPeak19AmpLabel"
        Me.ReadPeak19AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak19AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak19AmpLabel.TabIndex = 135
        Me.ReadPeak19AmpLabel.Text = "--"
        Me.ReadPeak19AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak18AmpLabel
        '
        Me.ReadPeak18AmpLabel.Location = New System.Drawing.Point(306, 422)
        Me.ReadPeak18AmpLabel.Name = "ReadPeak18AmpLabel"
        Me.ReadPeak18AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak18AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak18AmpLabel.TabIndex = 134
        Me.ReadPeak18AmpLabel.Text = "--"
        Me.ReadPeak18AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak17AmpLabel
        '
        Me.ReadPeak17AmpLabel.Location = New System.Drawing.Point(306, 402)
        Me.ReadPeak17AmpLabel.Name = "ReadPeak17AmpLabel"
        Me.ReadPeak17AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak17AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak17AmpLabel.TabIndex = 133
        Me.ReadPeak17AmpLabel.Text = "--"
        Me.ReadPeak17AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak16AmpLabel
        '
        Me.ReadPeak16AmpLabel.Location = New System.Drawing.Point(306, 382)
        Me.ReadPeak16AmpLabel.Name = "ReadPeak16AmpLabel"
        Me.ReadPeak16AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak16AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak16AmpLabel.TabIndex = 132
        Me.ReadPeak16AmpLabel.Text = "--"
        Me.ReadPeak16AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak15AmpLabel
        '
        Me.ReadPeak15AmpLabel.Location = New System.Drawing.Point(306, 362)
        Me.ReadPeak15AmpLabel.Name = "ReadPeak15AmpLabel"
        Me.ReadPeak15AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak15AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak15AmpLabel.TabIndex = 131
        Me.ReadPeak15AmpLabel.Text = "--"
        Me.ReadPeak15AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak14AmpLabel
        '
        Me.ReadPeak14AmpLabel.Location = New System.Drawing.Point(306, 342)
        Me.ReadPeak14AmpLabel.Name = "ReadPeak14AmpLabel"
        Me.ReadPeak14AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak14AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak14AmpLabel.TabIndex = 130
        Me.ReadPeak14AmpLabel.Text = "--"
        Me.ReadPeak14AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak13AmpLabel
        '
        Me.ReadPeak13AmpLabel.Location = New System.Drawing.Point(306, 322)
        Me.ReadPeak13AmpLabel.Name = "ReadPeak13AmpLabel"
        Me.ReadPeak13AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak13AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak13AmpLabel.TabIndex = 129
        Me.ReadPeak13AmpLabel.Text = "--"
        Me.ReadPeak13AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak12AmpLabel
        '
        Me.ReadPeak12AmpLabel.Location = New System.Drawing.Point(306, 302)
        Me.ReadPeak12AmpLabel.Name = "ReadPeak12AmpLabel"
        Me.ReadPeak12AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak12AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak12AmpLabel.TabIndex = 128
        Me.ReadPeak12AmpLabel.Text = "--"
        Me.ReadPeak12AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak11AmpLabel
        '
        Me.ReadPeak11AmpLabel.Location = New System.Drawing.Point(306, 282)
        Me.ReadPeak11AmpLabel.Name = "ReadPeak11AmpLabel"
        Me.ReadPeak11AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak11AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak11AmpLabel.TabIndex = 127
        Me.ReadPeak11AmpLabel.Text = "--"
        Me.ReadPeak11AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak10AmpLabel
        '
        Me.ReadPeak10AmpLabel.Location = New System.Drawing.Point(306, 262)
        Me.ReadPeak10AmpLabel.Name = "ReadPeak10AmpLabel"
        Me.ReadPeak10AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak10AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak10AmpLabel.TabIndex = 126
        Me.ReadPeak10AmpLabel.Text = "--"
        Me.ReadPeak10AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak9AmpLabel
        '
        Me.ReadPeak9AmpLabel.Location = New System.Drawing.Point(306, 241)
        Me.ReadPeak9AmpLabel.Name = "ReadPeak9AmpLabel"
        Me.ReadPeak9AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak9AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak9AmpLabel.TabIndex = 125
        Me.ReadPeak9AmpLabel.Text = "--"
        Me.ReadPeak9AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak8AmpLabel
        '
        Me.ReadPeak8AmpLabel.Location = New System.Drawing.Point(306, 222)
        Me.ReadPeak8AmpLabel.Name = "ReadPeak8AmpLabel"
        Me.ReadPeak8AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak8AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak8AmpLabel.TabIndex = 124
        Me.ReadPeak8AmpLabel.Text = "--"
        Me.ReadPeak8AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak7AmpLabel
        '
        Me.ReadPeak7AmpLabel.Location = New System.Drawing.Point(306, 202)
        Me.ReadPeak7AmpLabel.Name = "ReadPeak7AmpLabel"
        Me.ReadPeak7AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak7AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak7AmpLabel.TabIndex = 123
        Me.ReadPeak7AmpLabel.Text = "--"
        Me.ReadPeak7AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak6AmpLabel
        '
        Me.ReadPeak6AmpLabel.Location = New System.Drawing.Point(306, 182)
        Me.ReadPeak6AmpLabel.Name = "ReadPeak6AmpLabel"
        Me.ReadPeak6AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak6AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak6AmpLabel.TabIndex = 122
        Me.ReadPeak6AmpLabel.Text = "--"
        Me.ReadPeak6AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak5AmpLabel
        '
        Me.ReadPeak5AmpLabel.Location = New System.Drawing.Point(306, 163)
        Me.ReadPeak5AmpLabel.Name = "ReadPeak5AmpLabel"
        Me.ReadPeak5AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak5AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak5AmpLabel.TabIndex = 121
        Me.ReadPeak5AmpLabel.Text = "--"
        Me.ReadPeak5AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak4AmpLabel
        '
        Me.ReadPeak4AmpLabel.Location = New System.Drawing.Point(306, 142)
        Me.ReadPeak4AmpLabel.Name = "ReadPeak4AmpLabel"
        Me.ReadPeak4AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak4AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak4AmpLabel.TabIndex = 120
        Me.ReadPeak4AmpLabel.Text = "--"
        Me.ReadPeak4AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak3AmpLabel
        '
        Me.ReadPeak3AmpLabel.Location = New System.Drawing.Point(306, 122)
        Me.ReadPeak3AmpLabel.Name = "ReadPeak3AmpLabel"
        Me.ReadPeak3AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak3AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak3AmpLabel.TabIndex = 119
        Me.ReadPeak3AmpLabel.Text = "--"
        Me.ReadPeak3AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak2AmpLabel
        '
        Me.ReadPeak2AmpLabel.Location = New System.Drawing.Point(306, 102)
        Me.ReadPeak2AmpLabel.Name = "ReadPeak2AmpLabel"
        Me.ReadPeak2AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak2AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak2AmpLabel.TabIndex = 118
        Me.ReadPeak2AmpLabel.Text = "--"
        Me.ReadPeak2AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ReadPeak1AmpLabel
        '
        Me.ReadPeak1AmpLabel.Location = New System.Drawing.Point(306, 82)
        Me.ReadPeak1AmpLabel.Name = "ReadPeak1AmpLabel"
        Me.ReadPeak1AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadPeak1AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.ReadPeak1AmpLabel.TabIndex = 117
        Me.ReadPeak1AmpLabel.Text = "--"
        Me.ReadPeak1AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Limit20Label
        '
        Me.Limit20Label.Location = New System.Drawing.Point(240, 462)
        Me.Limit20Label.Name = "Limit20Label"
        Me.Limit20Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Limit20Label.Size = New System.Drawing.Size(42, 12)
        Me.Limit20Label.TabIndex = 116
        Me.Limit20Label.Text = "--"
        Me.Limit20Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Limit19Label
        '
        Me.Limit19Label.Location = New System.Drawing.Point(240, 442)
        Me.Limit19Label.Name = "Limit19Label"
        Me.Limit19Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Limit19Label.Size = New System.Drawing.Size(42, 12)
        Me.Limit19Label.TabIndex = 115
        Me.Limit19Label.Text = "--"
        Me.Limit19Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Limit18Label
        '
        Me.Limit18Label.Location = New System.Drawing.Point(240, 422)
        Me.Limit18Label.Name = "Limit18Label"
        Me.Limit18Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Limit18Label.Size = New System.Drawing.Size(42, 12)
        Me.Limit18Label.TabIndex = 114
        Me.Limit18Label.Text = "--"
        Me.Limit18Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Limit17Label
        '
        Me.Limit17Label.Location = New System.Drawing.Point(240, 402)
        Me.Limit17Label.Name = "Limit17Label"
        Me.Limit17Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Limit17Label.Size = New System.Drawing.Size(42, 12)
        Me.Limit17Label.TabIndex = 113
        Me.Limit17Label.Text = "--"
        Me.Limit17Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Limit16Label
        '
        Me.Limit16Label.Location = New System.Drawing.Point(240, 382)
        Me.Limit16Label.Name = "Limit16Label"
        Me.Limit16Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Limit16Label.Size = New System.Drawing.Size(42, 12)
        Me.Limit16Label.TabIndex = 112
        Me.Limit16Label.Text = "--"
        Me.Limit16Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Limit15Label
        '
        Me.Limit15Label.Location = New System.Drawing.Point(240, 362)
        Me.Limit15Label.Name = "Limit15Label"
        Me.Limit15Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Limit15Label.Size = New System.Drawing.Size(42, 12)
        Me.Limit15Label.TabIndex = 111
        Me.Limit15Label.Text = "--"
        Me.Limit15Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Limit14Label
        '
        Me.Limit14Label.Location = New System.Drawing.Point(240, 342)
        Me.Limit14Label.Name = "Limit14Label"
        Me.Limit14Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Limit14Label.Size = New System.Drawing.Size(42, 12)
        Me.Limit14Label.TabIndex = 110
        Me.Limit14Label.Text = "--"
        Me.Limit14Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Limit13Label
        '
        Me.Limit13Label.Location = New System.Drawing.Point(240, 322)
        Me.Limit13Label.Name = "Limit13Label"
        Me.Limit13Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Limit13Label.Size = New System.Drawing.Size(42, 12)
        Me.Limit13Label.TabIndex = 109
        Me.Limit13Label.Text = "--"
        Me.Limit13Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Limit12Label
        '
        Me.Limit12Label.Location = New System.Drawing.Point(240, 302)
        Me.Limit12Label.Name = "Limit12Label"
        Me.Limit12Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Limit12Label.Size = New System.Drawing.Size(42, 12)
        Me.Limit12Label.TabIndex = 108
        Me.Limit12Label.Text = "--"
        Me.Limit12Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Limit11Label
        '
        Me.Limit11Label.Location = New System.Drawing.Point(240, 282)
        Me.Limit11Label.Name = "Limit11Label"
        Me.Limit11Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Limit11Label.Size = New System.Drawing.Size(42, 12)
        Me.Limit11Label.TabIndex = 107
        Me.Limit11Label.Text = "--"
        Me.Limit11Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Limit10Label
        '
        Me.Limit10Label.Location = New System.Drawing.Point(240, 262)
        Me.Limit10Label.Name = "Limit10Label"
        Me.Limit10Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Limit10Label.Size = New System.Drawing.Size(42, 12)
        Me.Limit10Label.TabIndex = 106
        Me.Limit10Label.Text = "--"
        Me.Limit10Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Limit9Label
        '
        Me.Limit9Label.Location = New System.Drawing.Point(240, 241)
        Me.Limit9Label.Name = "Limit9Label"
        Me.Limit9Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Limit9Label.Size = New System.Drawing.Size(42, 12)
        Me.Limit9Label.TabIndex = 105
        Me.Limit9Label.Text = "--"
        Me.Limit9Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Limit8Label
        '
        Me.Limit8Label.Location = New System.Drawing.Point(240, 222)
        Me.Limit8Label.Name = "Limit8Label"
        Me.Limit8Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Limit8Label.Size = New System.Drawing.Size(42, 12)
        Me.Limit8Label.TabIndex = 104
        Me.Limit8Label.Text = "--"
        Me.Limit8Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Limit7Label
        '
        Me.Limit7Label.Location = New System.Drawing.Point(240, 202)
        Me.Limit7Label.Name = "Limit7Label"
        Me.Limit7Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Limit7Label.Size = New System.Drawing.Size(42, 12)
        Me.Limit7Label.TabIndex = 103
        Me.Limit7Label.Text = "--"
        Me.Limit7Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Limit6Label
        '
        Me.Limit6Label.Location = New System.Drawing.Point(240, 182)
        Me.Limit6Label.Name = "Limit6Label"
        Me.Limit6Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Limit6Label.Size = New System.Drawing.Size(42, 12)
        Me.Limit6Label.TabIndex = 102
        Me.Limit6Label.Text = "--"
        Me.Limit6Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Limit5Label
        '
        Me.Limit5Label.Location = New System.Drawing.Point(240, 163)
        Me.Limit5Label.Name = "Limit5Label"
        Me.Limit5Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Limit5Label.Size = New System.Drawing.Size(42, 12)
        Me.Limit5Label.TabIndex = 101
        Me.Limit5Label.Text = "--"
        Me.Limit5Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Limit4Label
        '
        Me.Limit4Label.Location = New System.Drawing.Point(240, 142)
        Me.Limit4Label.Name = "Limit4Label"
        Me.Limit4Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Limit4Label.Size = New System.Drawing.Size(42, 12)
        Me.Limit4Label.TabIndex = 100
        Me.Limit4Label.Text = "--"
        Me.Limit4Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Limit3Label
        '
        Me.Limit3Label.Location = New System.Drawing.Point(240, 122)
        Me.Limit3Label.Name = "Limit3Label"
        Me.Limit3Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Limit3Label.Size = New System.Drawing.Size(42, 12)
        Me.Limit3Label.TabIndex = 99
        Me.Limit3Label.Text = "--"
        Me.Limit3Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Limit2Label
        '
        Me.Limit2Label.Location = New System.Drawing.Point(240, 102)
        Me.Limit2Label.Name = "Limit2Label"
        Me.Limit2Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Limit2Label.Size = New System.Drawing.Size(42, 12)
        Me.Limit2Label.TabIndex = 98
        Me.Limit2Label.Text = "--"
        Me.Limit2Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Limit1Label
        '
        Me.Limit1Label.Location = New System.Drawing.Point(240, 82)
        Me.Limit1Label.Name = "Limit1Label"
        Me.Limit1Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Limit1Label.Size = New System.Drawing.Size(42, 12)
        Me.Limit1Label.TabIndex = 97
        Me.Limit1Label.Text = "--"
        Me.Limit1Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Over20Label
        '
        Me.Over20Label.Location = New System.Drawing.Point(177, 462)
        Me.Over20Label.Name = "Over20Label"
        Me.Over20Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Over20Label.Size = New System.Drawing.Size(42, 12)
        Me.Over20Label.TabIndex = 96
        Me.Over20Label.Text = "--"
        Me.Over20Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Over19Label
        '
        Me.Over19Label.Location = New System.Drawing.Point(177, 442)
        Me.Over19Label.Name = "Over19Label"
        Me.Over19Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Over19Label.Size = New System.Drawing.Size(42, 12)
        Me.Over19Label.TabIndex = 95
        Me.Over19Label.Text = "--"
        Me.Over19Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Over18Label
        '
        Me.Over18Label.Location = New System.Drawing.Point(177, 422)
        Me.Over18Label.Name = "Over18Label"
        Me.Over18Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Over18Label.Size = New System.Drawing.Size(42, 12)
        Me.Over18Label.TabIndex = 94
        Me.Over18Label.Text = "--"
        Me.Over18Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Over17Label
        '
        Me.Over17Label.Location = New System.Drawing.Point(177, 402)
        Me.Over17Label.Name = "Over17Label"
        Me.Over17Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Over17Label.Size = New System.Drawing.Size(42, 12)
        Me.Over17Label.TabIndex = 93
        Me.Over17Label.Text = "--"
        Me.Over17Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Over16Label
        '
        Me.Over16Label.Location = New System.Drawing.Point(177, 382)
        Me.Over16Label.Name = "Over16Label"
        Me.Over16Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Over16Label.Size = New System.Drawing.Size(42, 12)
        Me.Over16Label.TabIndex = 92
        Me.Over16Label.Text = "--"
        Me.Over16Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Over15Label
        '
        Me.Over15Label.Location = New System.Drawing.Point(177, 362)
        Me.Over15Label.Name = "Over15Label"
        Me.Over15Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Over15Label.Size = New System.Drawing.Size(42, 12)
        Me.Over15Label.TabIndex = 91
        Me.Over15Label.Text = "--"
        Me.Over15Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Over14Label
        '
        Me.Over14Label.Location = New System.Drawing.Point(177, 342)
        Me.Over14Label.Name = "Over14Label"
        Me.Over14Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Over14Label.Size = New System.Drawing.Size(42, 12)
        Me.Over14Label.TabIndex = 90
        Me.Over14Label.Text = "--"
        Me.Over14Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Over13Label
        '
        Me.Over13Label.Location = New System.Drawing.Point(177, 322)
        Me.Over13Label.Name = "Over13Label"
        Me.Over13Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Over13Label.Size = New System.Drawing.Size(42, 12)
        Me.Over13Label.TabIndex = 89
        Me.Over13Label.Text = "--"
        Me.Over13Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Over12Label
        '
        Me.Over12Label.Location = New System.Drawing.Point(177, 302)
        Me.Over12Label.Name = "Over12Label"
        Me.Over12Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Over12Label.Size = New System.Drawing.Size(42, 12)
        Me.Over12Label.TabIndex = 88
        Me.Over12Label.Text = "--"
        Me.Over12Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Over11Label
        '
        Me.Over11Label.Location = New System.Drawing.Point(177, 282)
        Me.Over11Label.Name = "Over11Label"
        Me.Over11Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Over11Label.Size = New System.Drawing.Size(42, 12)
        Me.Over11Label.TabIndex = 87
        Me.Over11Label.Text = "--"
        Me.Over11Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Over10Label
        '
        Me.Over10Label.Location = New System.Drawing.Point(177, 262)
        Me.Over10Label.Name = "Over10Label"
        Me.Over10Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Over10Label.Size = New System.Drawing.Size(42, 12)
        Me.Over10Label.TabIndex = 86
        Me.Over10Label.Text = "--"
        Me.Over10Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Over9Label
        '
        Me.Over9Label.Location = New System.Drawing.Point(177, 241)
        Me.Over9Label.Name = "Over9Label"
        Me.Over9Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Over9Label.Size = New System.Drawing.Size(42, 12)
        Me.Over9Label.TabIndex = 85
        Me.Over9Label.Text = "--"
        Me.Over9Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Over8Label
        '
        Me.Over8Label.Location = New System.Drawing.Point(177, 222)
        Me.Over8Label.Name = "Over8Label"
        Me.Over8Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Over8Label.Size = New System.Drawing.Size(42, 12)
        Me.Over8Label.TabIndex = 84
        Me.Over8Label.Text = "--"
        Me.Over8Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Over7Label
        '
        Me.Over7Label.Location = New System.Drawing.Point(177, 202)
        Me.Over7Label.Name = "Over7Label"
        Me.Over7Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Over7Label.Size = New System.Drawing.Size(42, 12)
        Me.Over7Label.TabIndex = 83
        Me.Over7Label.Text = "--"
        Me.Over7Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Over6Label
        '
        Me.Over6Label.Location = New System.Drawing.Point(177, 182)
        Me.Over6Label.Name = "Over6Label"
        Me.Over6Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Over6Label.Size = New System.Drawing.Size(42, 12)
        Me.Over6Label.TabIndex = 82
        Me.Over6Label.Text = "--"
        Me.Over6Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Over5Label
        '
        Me.Over5Label.Location = New System.Drawing.Point(177, 163)
        Me.Over5Label.Name = "Over5Label"
        Me.Over5Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Over5Label.Size = New System.Drawing.Size(42, 12)
        Me.Over5Label.TabIndex = 81
        Me.Over5Label.Text = "--"
        Me.Over5Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Over4Label
        '
        Me.Over4Label.Location = New System.Drawing.Point(177, 142)
        Me.Over4Label.Name = "Over4Label"
        Me.Over4Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Over4Label.Size = New System.Drawing.Size(42, 12)
        Me.Over4Label.TabIndex = 80
        Me.Over4Label.Text = "--"
        Me.Over4Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Over3Label
        '
        Me.Over3Label.Location = New System.Drawing.Point(177, 122)
        Me.Over3Label.Name = "Over3Label"
        Me.Over3Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Over3Label.Size = New System.Drawing.Size(42, 12)
        Me.Over3Label.TabIndex = 79
        Me.Over3Label.Text = "--"
        Me.Over3Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Over2Label
        '
        Me.Over2Label.Location = New System.Drawing.Point(177, 102)
        Me.Over2Label.Name = "Over2Label"
        Me.Over2Label.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Over2Label.Size = New System.Drawing.Size(42, 12)
        Me.Over2Label.TabIndex = 78
        Me.Over2Label.Text = "--"
        Me.Over2Label.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak20AmpLabel
        '
        Me.Peak20AmpLabel.Location = New System.Drawing.Point(112, 462)
        Me.Peak20AmpLabel.Name = "Peak20AmpLabel"
        Me.Peak20AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak20AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.Peak20AmpLabel.TabIndex = 76
        Me.Peak20AmpLabel.Text = "--"
        Me.Peak20AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak19AmpLabel
        '
        Me.Peak19AmpLabel.Location = New System.Drawing.Point(112, 442)
        Me.Peak19AmpLabel.Name = "Peak19AmpLabel"
        Me.Peak19AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak19AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.Peak19AmpLabel.TabIndex = 75
        Me.Peak19AmpLabel.Text = "--"
        Me.Peak19AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak18AmpLabel
        '
        Me.Peak18AmpLabel.Location = New System.Drawing.Point(112, 422)
        Me.Peak18AmpLabel.Name = "Peak18AmpLabel"
        Me.Peak18AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak18AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.Peak18AmpLabel.TabIndex = 74
        Me.Peak18AmpLabel.Text = "--"
        Me.Peak18AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak17AmpLabel
        '
        Me.Peak17AmpLabel.Location = New System.Drawing.Point(112, 402)
        Me.Peak17AmpLabel.Name = "Peak17AmpLabel"
        Me.Peak17AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak17AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.Peak17AmpLabel.TabIndex = 73
        Me.Peak17AmpLabel.Text = "--"
        Me.Peak17AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak16AmpLabel
        '
        Me.Peak16AmpLabel.Location = New System.Drawing.Point(112, 382)
        Me.Peak16AmpLabel.Name = "Peak16AmpLabel"
        Me.Peak16AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak16AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.Peak16AmpLabel.TabIndex = 72
        Me.Peak16AmpLabel.Text = "--"
        Me.Peak16AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak15AmpLabel
        '
        Me.Peak15AmpLabel.Location = New System.Drawing.Point(112, 362)
        Me.Peak15AmpLabel.Name = "Peak15AmpLabel"
        Me.Peak15AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak15AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.Peak15AmpLabel.TabIndex = 71
        Me.Peak15AmpLabel.Text = "--"
        Me.Peak15AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak14AmpLabel
        '
        Me.Peak14AmpLabel.Location = New System.Drawing.Point(112, 342)
        Me.Peak14AmpLabel.Name = "Peak14AmpLabel"
        Me.Peak14AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak14AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.Peak14AmpLabel.TabIndex = 70
        Me.Peak14AmpLabel.Text = "--"
        Me.Peak14AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak13AmpLabel
        '
        Me.Peak13AmpLabel.Location = New System.Drawing.Point(112, 322)
        Me.Peak13AmpLabel.Name = "Peak13AmpLabel"
        Me.Peak13AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak13AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.Peak13AmpLabel.TabIndex = 69
        Me.Peak13AmpLabel.Text = "--"
        Me.Peak13AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak12AmpLabel
        '
        Me.Peak12AmpLabel.Location = New System.Drawing.Point(112, 302)
        Me.Peak12AmpLabel.Name = "Peak12AmpLabel"
        Me.Peak12AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak12AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.Peak12AmpLabel.TabIndex = 68
        Me.Peak12AmpLabel.Text = "--"
        Me.Peak12AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak11AmpLabel
        '
        Me.Peak11AmpLabel.Location = New System.Drawing.Point(112, 282)
        Me.Peak11AmpLabel.Name = "Peak11AmpLabel"
        Me.Peak11AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak11AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.Peak11AmpLabel.TabIndex = 67
        Me.Peak11AmpLabel.Text = "--"
        Me.Peak11AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak10AmpLabel
        '
        Me.Peak10AmpLabel.Location = New System.Drawing.Point(112, 262)
        Me.Peak10AmpLabel.Name = "Peak10AmpLabel"
        Me.Peak10AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak10AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.Peak10AmpLabel.TabIndex = 66
        Me.Peak10AmpLabel.Text = "--"
        Me.Peak10AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak9AmpLabel
        '
        Me.Peak9AmpLabel.Location = New System.Drawing.Point(112, 241)
        Me.Peak9AmpLabel.Name = "Peak9AmpLabel"
        Me.Peak9AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak9AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.Peak9AmpLabel.TabIndex = 65
        Me.Peak9AmpLabel.Text = "--"
        Me.Peak9AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak8AmpLabel
        '
        Me.Peak8AmpLabel.Location = New System.Drawing.Point(112, 222)
        Me.Peak8AmpLabel.Name = "Peak8AmpLabel"
        Me.Peak8AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak8AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.Peak8AmpLabel.TabIndex = 64
        Me.Peak8AmpLabel.Text = "--"
        Me.Peak8AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak7AmpLabel
        '
        Me.Peak7AmpLabel.Location = New System.Drawing.Point(112, 202)
        Me.Peak7AmpLabel.Name = "Peak7AmpLabel"
        Me.Peak7AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak7AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.Peak7AmpLabel.TabIndex = 63
        Me.Peak7AmpLabel.Text = "--"
        Me.Peak7AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak6AmpLabel
        '
        Me.Peak6AmpLabel.Location = New System.Drawing.Point(112, 182)
        Me.Peak6AmpLabel.Name = "Peak6AmpLabel"
        Me.Peak6AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak6AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.Peak6AmpLabel.TabIndex = 62
        Me.Peak6AmpLabel.Text = "--"
        Me.Peak6AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak5AmpLabel
        '
        Me.Peak5AmpLabel.Location = New System.Drawing.Point(112, 163)
        Me.Peak5AmpLabel.Name = "Peak5AmpLabel"
        Me.Peak5AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak5AmpLabel.Size = New System.Drawing.Size(42, 12)
        Me.Peak5AmpLabel.TabIndex = 61
        Me.Peak5AmpLabel.Text = "--"
        Me.Peak5AmpLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Peak4AmpLabel
        '
        Me.Peak4AmpLabel.Location = New System.Drawing.Point(112, 142)
        Me.Peak4AmpLabel.Name = "Peak4AmpLabel"
        Me.Peak4AmpLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peak4AmpLabel.Size = New System.Drawing.Size(42, 12)
    End Sub

End Class
