<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormSampleSel
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSampleSel))
        CheckBox48 = New CheckBox()
        TextBox48 = New TextBox()
        CheckBox47 = New CheckBox()
        TextBox47 = New TextBox()
        CheckBox46 = New CheckBox()
        TextBox46 = New TextBox()
        CheckBox45 = New CheckBox()
        TextBox45 = New TextBox()
        CheckBox44 = New CheckBox()
        TextBox44 = New TextBox()
        CheckBox43 = New CheckBox()
        TextBox43 = New TextBox()
        CheckBox42 = New CheckBox()
        TextBox42 = New TextBox()
        CheckBox41 = New CheckBox()
        TextBox41 = New TextBox()
        CheckBox40 = New CheckBox()
        TextBox40 = New TextBox()
        CheckBox39 = New CheckBox()
        TextBox39 = New TextBox()
        CheckBox38 = New CheckBox()
        TextBox38 = New TextBox()
        CheckBox37 = New CheckBox()
        TextBox37 = New TextBox()
        CheckBox36 = New CheckBox()
        TextBox36 = New TextBox()
        CheckBox35 = New CheckBox()
        TextBox35 = New TextBox()
        CheckBox34 = New CheckBox()
        TextBox34 = New TextBox()
        CheckBox33 = New CheckBox()
        TextBox33 = New TextBox()
        CheckBox32 = New CheckBox()
        TextBox32 = New TextBox()
        CheckBox31 = New CheckBox()
        TextBox31 = New TextBox()
        CheckBox30 = New CheckBox()
        TextBox30 = New TextBox()
        CheckBox29 = New CheckBox()
        TextBox29 = New TextBox()
        CheckBox28 = New CheckBox()
        TextBox28 = New TextBox()
        CheckBox27 = New CheckBox()
        TextBox27 = New TextBox()
        CheckBox26 = New CheckBox()
        TextBox26 = New TextBox()
        CheckBox25 = New CheckBox()
        TextBox25 = New TextBox()
        CheckBox24 = New CheckBox()
        TextBox23 = New TextBox()
        CheckBox23 = New CheckBox()
        TextBox22 = New TextBox()
        CheckBox22 = New CheckBox()
        TextBox21 = New TextBox()
        CheckBox21 = New CheckBox()
        TextBox20 = New TextBox()
        CheckBox20 = New CheckBox()
        TextBox19 = New TextBox()
        CheckBox19 = New CheckBox()
        TextBox18 = New TextBox()
        CheckBox18 = New CheckBox()
        TextBox17 = New TextBox()
        CheckBox17 = New CheckBox()
        TextBox16 = New TextBox()
        CheckBox16 = New CheckBox()
        TextBox15 = New TextBox()
        CheckBox15 = New CheckBox()
        TextBox14 = New TextBox()
        CheckBox14 = New CheckBox()
        TextBox13 = New TextBox()
        CheckBox13 = New CheckBox()
        TextBox12 = New TextBox()
        CheckBox12 = New CheckBox()
        TextBox11 = New TextBox()
        CheckBox11 = New CheckBox()
        TextBox10 = New TextBox()
        CheckBox10 = New CheckBox()
        TextBox9 = New TextBox()
        CheckBox9 = New CheckBox()
        TextBox8 = New TextBox()
        CheckBox8 = New CheckBox()
        TextBox7 = New TextBox()
        CheckBox7 = New CheckBox()
        TextBox6 = New TextBox()
        CheckBox6 = New CheckBox()
        TextBox5 = New TextBox()
        CheckBox5 = New CheckBox()
        TextBox4 = New TextBox()
        CheckBox4 = New CheckBox()
        TextBox3 = New TextBox()
        CheckBox3 = New CheckBox()
        TextBox2 = New TextBox()
        CheckBox2 = New CheckBox()
        TextBox1 = New TextBox()
        CheckBox1 = New CheckBox()
        TextBox24 = New TextBox()
        TextBox49 = New TextBox()
        TextBox50 = New TextBox()
        TextBox51 = New TextBox()
        TextBox52 = New TextBox()
        TextBox53 = New TextBox()
        TextBox54 = New TextBox()
        TextBox55 = New TextBox()
        TextBox56 = New TextBox()
        TextBox57 = New TextBox()
        TextBox58 = New TextBox()
        TextBox59 = New TextBox()
        TextBox60 = New TextBox()
        TextBox61 = New TextBox()
        TextBox62 = New TextBox()
        TextBox63 = New TextBox()
        TextBox64 = New TextBox()
        TextBox65 = New TextBox()
        TextBox66 = New TextBox()
        TextBox67 = New TextBox()
        TextBox68 = New TextBox()
        TextBox69 = New TextBox()
        TextBox70 = New TextBox()
        TextBox71 = New TextBox()
        TextBox72 = New TextBox()
        TextBox73 = New TextBox()
        TextBox74 = New TextBox()
        TextBox75 = New TextBox()
        TextBox76 = New TextBox()
        TextBox77 = New TextBox()
        TextBox78 = New TextBox()
        TextBox79 = New TextBox()
        TextBox80 = New TextBox()
        TextBox81 = New TextBox()
        TextBox82 = New TextBox()
        TextBox83 = New TextBox()
        TextBox84 = New TextBox()
        TextBox85 = New TextBox()
        TextBox86 = New TextBox()
        TextBox87 = New TextBox()
        TextBox88 = New TextBox()
        TextBox89 = New TextBox()
        TextBox90 = New TextBox()
        TextBox91 = New TextBox()
        TextBox92 = New TextBox()
        TextBox93 = New TextBox()
        TextBox94 = New TextBox()
        TextBox95 = New TextBox()
        TextBox96 = New TextBox()
        TextBox97 = New TextBox()
        TextBox98 = New TextBox()
        TextBox99 = New TextBox()
        TextBox100 = New TextBox()
        TextBox101 = New TextBox()
        TextBox102 = New TextBox()
        TextBox103 = New TextBox()
        TextBox104 = New TextBox()
        TextBox105 = New TextBox()
        TextBox106 = New TextBox()
        TextBox107 = New TextBox()
        TextBox108 = New TextBox()
        GroupBox1 = New GroupBox()
        GroupBox2 = New GroupBox()
        GroupBox3 = New GroupBox()
        TextBox109 = New TextBox()
        TextBox110 = New TextBox()
        TextBox111 = New TextBox()
        TextBox112 = New TextBox()
        TextBox113 = New TextBox()
        Label1 = New Label()
        Label2 = New Label()
        Label3 = New Label()
        Label4 = New Label()
        Label5 = New Label()
        GroupBox5 = New GroupBox()
        Label8 = New Label()
        Label7 = New Label()
        TextBox128 = New TextBox()
        TextBox127 = New TextBox()
        Label6 = New Label()
        TextBox114 = New TextBox()
        Button3 = New Button()
        Button4 = New Button()
        Button2 = New Button()
        Button1 = New Button()
        Button5 = New Button()
        GroupBox6 = New GroupBox()
        TextBox115 = New TextBox()
        TextBox116 = New TextBox()
        TextBox117 = New TextBox()
        TextBox118 = New TextBox()
        TextBox119 = New TextBox()
        TextBox120 = New TextBox()
        TextBox121 = New TextBox()
        TextBox122 = New TextBox()
        TextBox123 = New TextBox()
        TextBox124 = New TextBox()
        TextBox125 = New TextBox()
        TextBox126 = New TextBox()
        GroupBox4 = New GroupBox()
        GroupBox3.SuspendLayout()
        GroupBox5.SuspendLayout()
        GroupBox6.SuspendLayout()
        GroupBox4.SuspendLayout()
        SuspendLayout()
        ' 
        ' CheckBox48
        ' 
        CheckBox48.AutoSize = True
        CheckBox48.Location = New Point(475, 415)
        CheckBox48.Name = "CheckBox48"
        CheckBox48.Size = New Size(15, 14)
        CheckBox48.TabIndex = 294
        CheckBox48.UseVisualStyleBackColor = True
        ' 
        ' TextBox48
        ' 
        TextBox48.Location = New Point(409, 412)
        TextBox48.Name = "TextBox48"
        TextBox48.Size = New Size(60, 20)
        TextBox48.TabIndex = 293
        ' 
        ' CheckBox47
        ' 
        CheckBox47.AutoSize = True
        CheckBox47.Location = New Point(475, 389)
        CheckBox47.Name = "CheckBox47"
        CheckBox47.Size = New Size(15, 14)
        CheckBox47.TabIndex = 292
        CheckBox47.UseVisualStyleBackColor = True
        ' 
        ' TextBox47
        ' 
        TextBox47.Location = New Point(409, 386)
        TextBox47.Name = "TextBox47"
        TextBox47.Size = New Size(60, 20)
        TextBox47.TabIndex = 291
        ' 
        ' CheckBox46
        ' 
        CheckBox46.AutoSize = True
        CheckBox46.Location = New Point(475, 363)
        CheckBox46.Name = "CheckBox46"
        CheckBox46.Size = New Size(15, 14)
        CheckBox46.TabIndex = 290
        CheckBox46.UseVisualStyleBackColor = True
        ' 
        ' TextBox46
        ' 
        TextBox46.Location = New Point(409, 360)
        TextBox46.Name = "TextBox46"
        TextBox46.Size = New Size(60, 20)
        TextBox46.TabIndex = 289
        ' 
        ' CheckBox45
        ' 
        CheckBox45.AutoSize = True
        CheckBox45.Location = New Point(475, 337)
        CheckBox45.Name = "CheckBox45"
        CheckBox45.Size = New Size(15, 14)
        CheckBox45.TabIndex = 288
        CheckBox45.UseVisualStyleBackColor = True
        ' 
        ' TextBox45
        ' 
        TextBox45.Location = New Point(409, 334)
        TextBox45.Name = "TextBox45"
        TextBox45.Size = New Size(60, 20)
        TextBox45.TabIndex = 287
        ' 
        ' CheckBox44
        ' 
        CheckBox44.AutoSize = True
        CheckBox44.Location = New Point(475, 311)
        CheckBox44.Name = "CheckBox44"
        CheckBox44.Size = New Size(15, 14)
        CheckBox44.TabIndex = 286
        CheckBox44.UseVisualStyleBackColor = True
        ' 
        ' TextBox44
        ' 
        TextBox44.Location = New Point(409, 308)
        TextBox44.Name = "TextBox44"
        TextBox44.Size = New Size(60, 20)
        TextBox44.TabIndex = 285
        ' 
        ' CheckBox43
        ' 
        CheckBox43.AutoSize = True
        CheckBox43.Location = New Point(475, 285)
        CheckBox43.Name = "CheckBox43"
        CheckBox43.Size = New Size(15, 14)
        CheckBox43.TabIndex = 284
        CheckBox43.UseVisualStyleBackColor = True
        ' 
        ' TextBox43
        ' 
        TextBox43.Location = New Point(409, 282)
        TextBox43.Name = "TextBox43"
        TextBox43.Size = New Size(60, 20)
        TextBox43.TabIndex = 283
        ' 
        ' CheckBox42
        ' 
        CheckBox42.AutoSize = True
        CheckBox42.Location = New Point(475, 260)
        CheckBox42.Name = "CheckBox42"
        CheckBox42.Size = New Size(15, 14)
        CheckBox42.TabIndex = 282
        CheckBox42.UseVisualStyleBackColor = True
        ' 
        ' TextBox42
        ' 
        TextBox42.Location = New Point(409, 257)
        TextBox42.Name = "TextBox42"
        TextBox42.Size = New Size(60, 20)
        TextBox42.TabIndex = 281
        ' 
        ' CheckBox41
        ' 
        CheckBox41.AutoSize = True
        CheckBox41.Location = New Point(475, 234)
        CheckBox41.Name = "CheckBox41"
        CheckBox41.Size = New Size(15, 14)
        CheckBox41.TabIndex = 280
        CheckBox41.UseVisualStyleBackColor = True
        ' 
        ' TextBox41
        ' 
        TextBox41.Location = New Point(409, 231)
        TextBox41.Name = "TextBox41"
        TextBox41.Size = New Size(60, 20)
        TextBox41.TabIndex = 279
        ' 
        ' CheckBox40
        ' 
        CheckBox40.AutoSize = True
        CheckBox40.Location = New Point(475, 208)
        CheckBox40.Name = "CheckBox40"
        CheckBox40.Size = New Size(15, 14)
        CheckBox40.TabIndex = 278
        CheckBox40.UseVisualStyleBackColor = True
        ' 
        ' TextBox40
        ' 
        TextBox40.Location = New Point(409, 205)
        TextBox40.Name = "TextBox40"
        TextBox40.Size = New Size(60, 20)
        TextBox40.TabIndex = 277
        ' 
        ' CheckBox39
        ' 
        CheckBox39.AutoSize = True
        CheckBox39.Location = New Point(475, 182)
        CheckBox39.Name = "CheckBox39"
        CheckBox39.Size = New Size(15, 14)
        CheckBox39.TabIndex = 276
        CheckBox39.UseVisualStyleBackColor = True
        ' 
        ' TextBox39
        ' 
        TextBox39.Location = New Point(409, 179)
        TextBox39.Name = "TextBox39"
        TextBox39.Size = New Size(60, 20)
        TextBox39.TabIndex = 275
        ' 
        ' CheckBox38
        ' 
        CheckBox38.AutoSize = True
        CheckBox38.Location = New Point(475, 156)
        CheckBox38.Name = "CheckBox38"
        CheckBox38.Size = New Size(15, 14)
        CheckBox38.TabIndex = 274
        CheckBox38.UseVisualStyleBackColor = True
        ' 
        ' TextBox38
        ' 
        TextBox38.Location = New Point(409, 153)
        TextBox38.Name = "TextBox38"
        TextBox38.Size = New Size(60, 20)
        TextBox38.TabIndex = 273
        ' 
        ' CheckBox37
        ' 
        CheckBox37.AutoSize = True
        CheckBox37.Location = New Point(475, 130)
        CheckBox37.Name = "CheckBox37"
        CheckBox37.Size = New Size(15, 14)
        CheckBox37.TabIndex = 272
        CheckBox37.UseVisualStyleBackColor = True
        ' 
        ' TextBox37
        ' 
        TextBox37.Location = New Point(409, 127)
        TextBox37.Name = "TextBox37"
        TextBox37.Size = New Size(60, 20)
        TextBox37.TabIndex = 271
        ' 
        ' CheckBox36
        ' 
        CheckBox36.AutoSize = True
        CheckBox36.Location = New Point(379, 415)
        CheckBox36.Name = "CheckBox36"
        CheckBox36.Size = New Size(15, 14)
        CheckBox36.TabIndex = 270
        CheckBox36.UseVisualStyleBackColor = True
        ' 
        ' TextBox36
        ' 
        TextBox36.Location = New Point(313, 412)
        TextBox36.Name = "TextBox36"
        TextBox36.Size = New Size(60, 20)
        TextBox36.TabIndex = 269
        ' 
        ' CheckBox35
        ' 
        CheckBox35.AutoSize = True
        CheckBox35.Location = New Point(379, 389)
        CheckBox35.Name = "CheckBox35"
        CheckBox35.Size = New Size(15, 14)
        CheckBox35.TabIndex = 268
        CheckBox35.UseVisualStyleBackColor = True
        ' 
        ' TextBox35
        ' 
        TextBox35.Location = New Point(313, 386)
        TextBox35.Name = "TextBox35"
        TextBox35.Size = New Size(60, 20)
        TextBox35.TabIndex = 267
        ' 
        ' CheckBox34
        ' 
        CheckBox34.AutoSize = True
        CheckBox34.Location = New Point(379, 363)
        CheckBox34.Name = "CheckBox34"
        CheckBox34.Size = New Size(15, 14)
        CheckBox34.TabIndex = 266
        CheckBox34.UseVisualStyleBackColor = True
        ' 
        ' TextBox34
        ' 
        TextBox34.Location = New Point(313, 360)
        TextBox34.Name = "TextBox34"
        TextBox34.Size = New Size(60, 20)
        TextBox34.TabIndex = 265
        ' 
        ' CheckBox33
        ' 
        CheckBox33.AutoSize = True
        CheckBox33.Location = New Point(379, 337)
        CheckBox33.Name = "CheckBox33"
        CheckBox33.Size = New Size(15, 14)
        CheckBox33.TabIndex = 264
        CheckBox33.UseVisualStyleBackColor = True
        ' 
        ' TextBox33
        ' 
        TextBox33.Location = New Point(313, 334)
        TextBox33.Name = "TextBox33"
        TextBox33.Size = New Size(60, 20)
        TextBox33.TabIndex = 263
        ' 
        ' CheckBox32
        ' 
        CheckBox32.AutoSize = True
        CheckBox32.Location = New Point(379, 311)
        CheckBox32.Name = "CheckBox32"
        CheckBox32.Size = New Size(15, 14)
        CheckBox32.TabIndex = 262
        CheckBox32.UseVisualStyleBackColor = True
        ' 
        ' TextBox32
        ' 
        TextBox32.Location = New Point(313, 308)
        TextBox32.Name = "TextBox32"
        TextBox32.Size = New Size(60, 20)
        TextBox32.TabIndex = 261
        ' 
        ' CheckBox31
        ' 
        CheckBox31.AutoSize = True
        CheckBox31.Location = New Point(379, 286)
        CheckBox31.Name = "CheckBox31"
        CheckBox31.Size = New Size(15, 14)
        CheckBox31.TabIndex = 260
        CheckBox31.UseVisualStyleBackColor = True
        ' 
        ' TextBox31
        ' 
        TextBox31.Location = New Point(313, 283)
        TextBox31.Name = "TextBox31"
        TextBox31.Size = New Size(60, 20)
        TextBox31.TabIndex = 259
        ' 
        ' CheckBox30
        ' 
        CheckBox30.AutoSize = True
        CheckBox30.Location = New Point(379, 260)
        CheckBox30.Name = "CheckBox30"
        CheckBox30.Size = New Size(15, 14)
        CheckBox30.TabIndex = 258
        CheckBox30.UseVisualStyleBackColor = True
        ' 
        ' TextBox30
        ' 
        TextBox30.Location = New Point(313, 257)
        TextBox30.Name = "TextBox30"
        TextBox30.Size = New Size(60, 20)
        TextBox30.TabIndex = 257
        ' 
        ' CheckBox29
        ' 
        CheckBox29.AutoSize = True
        CheckBox29.Location = New Point(379, 234)
        CheckBox29.Name = "CheckBox29"
        CheckBox29.Size = New Size(15, 14)
        CheckBox29.TabIndex = 256
        CheckBox29.UseVisualStyleBackColor = True
        ' 
        ' TextBox29
        ' 
        TextBox29.Location = New Point(313, 231)
        TextBox29.Name = "TextBox29"
        TextBox29.Size = New Size(60, 20)
        TextBox29.TabIndex = 255
        ' 
        ' CheckBox28
        ' 
        CheckBox28.AutoSize = True
        CheckBox28.Location = New Point(379, 208)
        CheckBox28.Name = "CheckBox28"
        CheckBox28.Size = New Size(15, 14)
        CheckBox28.TabIndex = 254
        CheckBox28.UseVisualStyleBackColor = True
        ' 
        ' TextBox28
        ' 
        TextBox28.Location = New Point(313, 205)
        TextBox28.Name = "TextBox28"
        TextBox28.Size = New Size(60, 20)
        TextBox28.TabIndex = 253
        ' 
        ' CheckBox27
        ' 
        CheckBox27.AutoSize = True
        CheckBox27.Location = New Point(379, 182)
        CheckBox27.Name = "CheckBox27"
        CheckBox27.Size = New Size(15, 14)
        CheckBox27.TabIndex = 252
        CheckBox27.UseVisualStyleBackColor = True
        ' 
        ' TextBox27
        ' 
        TextBox27.Location = New Point(313, 179)
        TextBox27.Name = "TextBox27"
        TextBox27.Size = New Size(60, 20)
        TextBox27.TabIndex = 251
        ' 
        ' CheckBox26
        ' 
        CheckBox26.AutoSize = True
        CheckBox26.Location = New Point(379, 156)
        CheckBox26.Name = "CheckBox26"
        CheckBox26.Size = New Size(15, 14)
        CheckBox26.TabIndex = 250
        CheckBox26.UseVisualStyleBackColor = True
        ' 
        ' TextBox26
        ' 
        TextBox26.Location = New Point(313, 153)
        TextBox26.Name = "TextBox26"
        TextBox26.Size = New Size(60, 20)
        TextBox26.TabIndex = 249
        ' 
        ' CheckBox25
        ' 
        CheckBox25.AutoSize = True
        CheckBox25.Location = New Point(379, 130)
        CheckBox25.Name = "CheckBox25"
        CheckBox25.Size = New Size(15, 14)
        CheckBox25.TabIndex = 248
        CheckBox25.UseVisualStyleBackColor = True
        ' 
        ' TextBox25
        ' 
        TextBox25.Location = New Point(313, 127)
        TextBox25.Name = "TextBox25"
        TextBox25.Size = New Size(60, 20)
        TextBox25.TabIndex = 247
        ' 
        ' CheckBox24
        ' 
        CheckBox24.AutoSize = True
        CheckBox24.Location = New Point(282, 415)
        CheckBox24.Name = "CheckBox24"
        CheckBox24.Size = New Size(15, 14)
        CheckBox24.TabIndex = 246
        CheckBox24.UseVisualStyleBackColor = True
        ' 
        ' TextBox23
        ' 
        TextBox23.Location = New Point(216, 386)
        TextBox23.Name = "TextBox23"
        TextBox23.Size = New Size(60, 20)
        TextBox23.TabIndex = 245
        ' 
        ' CheckBox23
        ' 
        CheckBox23.AutoSize = True
        CheckBox23.Location = New Point(282, 389)
        CheckBox23.Name = "CheckBox23"
        CheckBox23.Size = New Size(15, 14)
        CheckBox23.TabIndex = 244
        CheckBox23.UseVisualStyleBackColor = True
        ' 
        ' TextBox22
        ' 
        TextBox22.Location = New Point(216, 360)
        TextBox22.Name = "TextBox22"
        TextBox22.Size = New Size(60, 20)
        TextBox22.TabIndex = 243
        ' 
        ' CheckBox22
        ' 
        CheckBox22.AutoSize = True
        CheckBox22.Location = New Point(282, 363)
        CheckBox22.Name = "CheckBox22"
        CheckBox22.Size = New Size(15, 14)
        CheckBox22.TabIndex = 242
        CheckBox22.UseVisualStyleBackColor = True
        ' 
        ' TextBox21
        ' 
        TextBox21.Location = New Point(216, 334)
        TextBox21.Name = "TextBox21"
        TextBox21.Size = New Size(60, 20)
        TextBox21.TabIndex = 241
        ' 
        ' CheckBox21
        ' 
        CheckBox21.AutoSize = True
        CheckBox21.Location = New Point(282, 337)
        CheckBox21.Name = "CheckBox21"
        CheckBox21.Size = New Size(15, 14)
        CheckBox21.TabIndex = 240
        CheckBox21.UseVisualStyleBackColor = True
        ' 
        ' TextBox20
        ' 
        TextBox20.Location = New Point(216, 308)
        TextBox20.Name = "TextBox20"
        TextBox20.Size = New Size(60, 20)
        TextBox20.TabIndex = 239
        ' 
        ' CheckBox20
        ' 
        CheckBox20.AutoSize = True
        CheckBox20.Location = New Point(282, 312)
        CheckBox20.Name = "CheckBox20"
        CheckBox20.Size = New Size(15, 14)
        CheckBox20.TabIndex = 238
        CheckBox20.UseVisualStyleBackColor = True
        ' 
        ' TextBox19
        ' 
        TextBox19.Location = New Point(216, 283)
        TextBox19.Name = "TextBox19"
        TextBox19.Size = New Size(60, 20)
        TextBox19.TabIndex = 237
        ' 
        ' CheckBox19
        ' 
        CheckBox19.AutoSize = True
        CheckBox19.Location = New Point(282, 286)
        CheckBox19.Name = "CheckBox19"
        CheckBox19.Size = New Size(15, 14)
        CheckBox19.TabIndex = 236
        CheckBox19.UseVisualStyleBackColor = True
        ' 
        ' TextBox18
        ' 
        TextBox18.Location = New Point(216, 257)
        TextBox18.Name = "TextBox18"
        TextBox18.Size = New Size(60, 20)
        TextBox18.TabIndex = 235
        ' 
        ' CheckBox18
        ' 
        CheckBox18.AutoSize = True
        CheckBox18.Location = New Point(282, 260)
        CheckBox18.Name = "CheckBox18"
        CheckBox18.Size = New Size(15, 14)
        CheckBox18.TabIndex = 234
        CheckBox18.UseVisualStyleBackColor = True
        ' 
        ' TextBox17
        ' 
        TextBox17.Location = New Point(216, 231)
        TextBox17.Name = "TextBox17"
        TextBox17.Size = New Size(60, 20)
        TextBox17.TabIndex = 233
        ' 
        ' CheckBox17
        ' 
        CheckBox17.AutoSize = True
        CheckBox17.Location = New Point(282, 234)
        CheckBox17.Name = "CheckBox17"
        CheckBox17.Size = New Size(15, 14)
        CheckBox17.TabIndex = 232
        CheckBox17.UseVisualStyleBackColor = True
        ' 
        ' TextBox16
        ' 
        TextBox16.Location = New Point(216, 205)
        TextBox16.Name = "TextBox16"
        TextBox16.Size = New Size(60, 20)
        TextBox16.TabIndex = 231
        ' 
        ' CheckBox16
        ' 
        CheckBox16.AutoSize = True
        CheckBox16.Location = New Point(282, 208)
        CheckBox16.Name = "CheckBox16"
        CheckBox16.Size = New Size(15, 14)
        CheckBox16.TabIndex = 230
        CheckBox16.UseVisualStyleBackColor = True
        ' 
        ' TextBox15
        ' 
        TextBox15.Location = New Point(216, 179)
        TextBox15.Name = "TextBox15"
        TextBox15.Size = New Size(60, 20)
        TextBox15.TabIndex = 229
        ' 
        ' CheckBox15
        ' 
        CheckBox15.AutoSize = True
        CheckBox15.Location = New Point(282, 182)
        CheckBox15.Name = "CheckBox15"
        CheckBox15.Size = New Size(15, 14)
        CheckBox15.TabIndex = 228
        CheckBox15.UseVisualStyleBackColor = True
        ' 
        ' TextBox14
        ' 
        TextBox14.Location = New Point(216, 153)
        TextBox14.Name = "TextBox14"
        TextBox14.Size = New Size(60, 20)
        TextBox14.TabIndex = 227
        ' 
        ' CheckBox14
        ' 
        CheckBox14.AutoSize = True
        CheckBox14.Location = New Point(282, 156)
        CheckBox14.Name = "CheckBox14"
        CheckBox14.Size = New Size(15, 14)
        CheckBox14.TabIndex = 226
        CheckBox14.UseVisualStyleBackColor = True
        ' 
        ' TextBox13
        ' 
        TextBox13.Location = New Point(216, 127)
        TextBox13.Name = "TextBox13"
        TextBox13.Size = New Size(60, 20)
        TextBox13.TabIndex = 225
        ' 
        ' CheckBox13
        ' 
        CheckBox13.AutoSize = True
        CheckBox13.Location = New Point(282, 130)
        CheckBox13.Name = "CheckBox13"
        CheckBox13.Size = New Size(15, 14)
        CheckBox13.TabIndex = 224
        CheckBox13.UseVisualStyleBackColor = True
        ' 
        ' TextBox12
        ' 
        TextBox12.Location = New Point(120, 412)
        TextBox12.Name = "TextBox12"
        TextBox12.Size = New Size(60, 20)
        TextBox12.TabIndex = 223
        ' 
        ' CheckBox12
        ' 
        CheckBox12.AutoSize = True
        CheckBox12.Location = New Point(186, 415)
        CheckBox12.Name = "CheckBox12"
        CheckBox12.Size = New Size(15, 14)
        CheckBox12.TabIndex = 222
        CheckBox12.UseVisualStyleBackColor = True
        ' 
        ' TextBox11
        ' 
        TextBox11.Location = New Point(120, 386)
        TextBox11.Name = "TextBox11"
        TextBox11.Size = New Size(60, 20)
        TextBox11.TabIndex = 221
        ' 
        ' CheckBox11
        ' 
        CheckBox11.AutoSize = True
        CheckBox11.Location = New Point(186, 389)
        CheckBox11.Name = "CheckBox11"
        CheckBox11.Size = New Size(15, 14)
        CheckBox11.TabIndex = 220
        CheckBox11.UseVisualStyleBackColor = True
        ' 
        ' TextBox10
        ' 
        TextBox10.Location = New Point(120, 360)
        TextBox10.Name = "TextBox10"
        TextBox10.Size = New Size(60, 20)
        TextBox10.TabIndex = 219
        ' 
        ' CheckBox10
        ' 
        CheckBox10.AutoSize = True
        CheckBox10.Location = New Point(186, 363)
        CheckBox10.Name = "CheckBox10"
        CheckBox10.Size = New Size(15, 14)
        CheckBox10.TabIndex = 218
        CheckBox10.UseVisualStyleBackColor = True
        ' 
        ' TextBox9
        ' 
        TextBox9.Location = New Point(120, 334)
        TextBox9.Name = "TextBox9"
        TextBox9.Size = New Size(60, 20)
        TextBox9.TabIndex = 217
        ' 
        ' CheckBox9
        ' 
        CheckBox9.AutoSize = True
        CheckBox9.Location = New Point(186, 338)
        CheckBox9.Name = "CheckBox9"
        CheckBox9.Size = New Size(15, 14)
        CheckBox9.TabIndex = 216
        CheckBox9.UseVisualStyleBackColor = True
        ' 
        ' TextBox8
        ' 
        TextBox8.Location = New Point(120, 309)
        TextBox8.Name = "TextBox8"
        TextBox8.Size = New Size(60, 20)
        TextBox8.TabIndex = 215
        ' 
        ' CheckBox8
        ' 
        CheckBox8.AutoSize = True
        CheckBox8.Location = New Point(186, 312)
        CheckBox8.Name = "CheckBox8"
        CheckBox8.Size = New Size(15, 14)
        CheckBox8.TabIndex = 214
        CheckBox8.UseVisualStyleBackColor = True
        ' 
        ' TextBox7
        ' 
        TextBox7.Location = New Point(120, 283)
        TextBox7.Name = "TextBox7"
        TextBox7.Size = New Size(60, 20)
        TextBox7.TabIndex = 213
        ' 
        ' CheckBox7
        ' 
        CheckBox7.AutoSize = True
        CheckBox7.Location = New Point(186, 286)
        CheckBox7.Name = "CheckBox7"
        CheckBox7.Size = New Size(15, 14)
        CheckBox7.TabIndex = 212
        CheckBox7.UseVisualStyleBackColor = True
        ' 
        ' TextBox6
        ' 
        TextBox6.Location = New Point(120, 257)
        TextBox6.Name = "TextBox6"
        TextBox6.Size = New Size(60, 20)
        TextBox6.TabIndex = 211
        ' 
        ' CheckBox6
        ' 
        CheckBox6.AutoSize = True
        CheckBox6.Location = New Point(186, 260)
        CheckBox6.Name = "CheckBox6"
        CheckBox6.Size = New Size(15, 14)
        CheckBox6.TabIndex = 210
        CheckBox6.UseVisualStyleBackColor = True
        ' 
        ' TextBox5
        ' 
        TextBox5.Location = New Point(120, 231)
        TextBox5.Name = "TextBox5"
        TextBox5.Size = New Size(60, 20)
        TextBox5.TabIndex = 209
        ' 
        ' CheckBox5
        ' 
        CheckBox5.AutoSize = True
        CheckBox5.Location = New Point(186, 234)
        CheckBox5.Name = "CheckBox5"
        CheckBox5.Size = New Size(15, 14)
        CheckBox5.TabIndex = 208
        CheckBox5.UseVisualStyleBackColor = True
        ' 
        ' TextBox4
        ' 
        TextBox4.Location = New Point(120, 205)
        TextBox4.Name = "TextBox4"
        TextBox4.Size = New Size(60, 20)
        TextBox4.TabIndex = 207
        ' 
        ' CheckBox4
        ' 
        CheckBox4.AutoSize = True
        CheckBox4.Location = New Point(186, 208)
        CheckBox4.Name = "CheckBox4"
        CheckBox4.Size = New Size(15, 14)
        CheckBox4.TabIndex = 206
        CheckBox4.UseVisualStyleBackColor = True
        ' 
        ' TextBox3
        ' 
        TextBox3.Location = New Point(120, 179)
        TextBox3.Name = "TextBox3"
        TextBox3.Size = New Size(60, 20)
        TextBox3.TabIndex = 205
        ' 
        ' CheckBox3
        ' 
        CheckBox3.AutoSize = True
        CheckBox3.Location = New Point(186, 182)
        CheckBox3.Name = "CheckBox3"
        CheckBox3.Size = New Size(15, 14)
        CheckBox3.TabIndex = 204
        CheckBox3.UseVisualStyleBackColor = True
        ' 
        ' TextBox2
        ' 
        TextBox2.Location = New Point(120, 153)
        TextBox2.Name = "TextBox2"
        TextBox2.Size = New Size(60, 20)
        TextBox2.TabIndex = 203
        ' 
        ' CheckBox2
        ' 
        CheckBox2.AutoSize = True
        CheckBox2.Location = New Point(186, 156)
        CheckBox2.Name = "CheckBox2"
        CheckBox2.Size = New Size(15, 14)
        CheckBox2.TabIndex = 202
        CheckBox2.UseVisualStyleBackColor = True
        ' 
        ' TextBox1
        ' 
        TextBox1.Location = New Point(120, 127)
        TextBox1.Name = "TextBox1"
        TextBox1.Size = New Size(60, 20)
        TextBox1.TabIndex = 201
        ' 
        ' CheckBox1
        ' 
        CheckBox1.AutoSize = True
        CheckBox1.Location = New Point(186, 130)
        CheckBox1.Name = "CheckBox1"
        CheckBox1.Size = New Size(15, 14)
        CheckBox1.TabIndex = 200
        CheckBox1.UseVisualStyleBackColor = True
        ' 
        ' TextBox24
        ' 
        TextBox24.Location = New Point(216, 412)
        TextBox24.Name = "TextBox24"
        TextBox24.Size = New Size(60, 20)
        TextBox24.TabIndex = 199
        ' 
        ' TextBox49
        ' 
        TextBox49.Location = New Point(24, 127)
        TextBox49.Name = "TextBox49"
        TextBox49.Size = New Size(60, 20)
        TextBox49.TabIndex = 295
        ' 
        ' TextBox50
        ' 
        TextBox50.Location = New Point(24, 153)
        TextBox50.Name = "TextBox50"
        TextBox50.Size = New Size(60, 20)
        TextBox50.TabIndex = 296
        ' 
        ' TextBox51
        ' 
        TextBox51.Location = New Point(24, 179)
        TextBox51.Name = "TextBox51"
        TextBox51.Size = New Size(60, 20)
        TextBox51.TabIndex = 297
        ' 
        ' TextBox52
        ' 
        TextBox52.Location = New Point(24, 205)
        TextBox52.Name = "TextBox52"
        TextBox52.Size = New Size(60, 20)
        TextBox52.TabIndex = 298
        ' 
        ' TextBox53
        ' 
        TextBox53.Location = New Point(24, 231)
        TextBox53.Name = "TextBox53"
        TextBox53.Size = New Size(60, 20)
        TextBox53.TabIndex = 299
        ' 
        ' TextBox54
        ' 
        TextBox54.Location = New Point(24, 257)
        TextBox54.Name = "TextBox54"
        TextBox54.Size = New Size(60, 20)
        TextBox54.TabIndex = 300
        ' 
        ' TextBox55
        ' 
        TextBox55.Location = New Point(24, 283)
        TextBox55.Name = "TextBox55"
        TextBox55.Size = New Size(60, 20)
        TextBox55.TabIndex = 301
        ' 
        ' TextBox56
        ' 
        TextBox56.Location = New Point(24, 308)
        TextBox56.Name = "TextBox56"
        TextBox56.Size = New Size(60, 20)
        TextBox56.TabIndex = 302
        ' 
        ' TextBox57
        ' 
        TextBox57.Location = New Point(24, 335)
        TextBox57.Name = "TextBox57"
        TextBox57.Size = New Size(60, 20)
        TextBox57.TabIndex = 303
        ' 
        ' TextBox58
        ' 
        TextBox58.Location = New Point(24, 360)
        TextBox58.Name = "TextBox58"
        TextBox58.Size = New Size(60, 20)
        TextBox58.TabIndex = 304
        ' 
        ' TextBox59
        ' 
        TextBox59.Location = New Point(24, 386)
        TextBox59.Name = "TextBox59"
        TextBox59.Size = New Size(60, 20)
        TextBox59.TabIndex = 305
        ' 
        ' TextBox60
        ' 
        TextBox60.Location = New Point(24, 412)
        TextBox60.Name = "TextBox60"
        TextBox60.Size = New Size(60, 20)
        TextBox60.TabIndex = 306
        ' 
        ' TextBox61
        ' 
        TextBox61.Location = New Point(522, 127)
        TextBox61.Name = "TextBox61"
        TextBox61.Size = New Size(46, 20)
        TextBox61.TabIndex = 307
        ' 
        ' TextBox62
        ' 
        TextBox62.Location = New Point(522, 153)
        TextBox62.Name = "TextBox62"
        TextBox62.Size = New Size(46, 20)
        TextBox62.TabIndex = 308
        ' 
        ' TextBox63
        ' 
        TextBox63.Location = New Point(522, 179)
        TextBox63.Name = "TextBox63"
        TextBox63.Size = New Size(46, 20)
        TextBox63.TabIndex = 309
        ' 
        ' TextBox64
        ' 
        TextBox64.Location = New Point(522, 205)
        TextBox64.Name = "TextBox64"
        TextBox64.Size = New Size(46, 20)
        TextBox64.TabIndex = 310
        ' 
        ' TextBox65
        ' 
        TextBox65.Location = New Point(522, 231)
        TextBox65.Name = "TextBox65"
        TextBox65.Size = New Size(46, 20)
        TextBox65.TabIndex = 311
        ' 
        ' TextBox66
        ' 
        TextBox66.Location = New Point(522, 257)
        TextBox66.Name = "TextBox66"
        TextBox66.Size = New Size(46, 20)
        TextBox66.TabIndex = 312
        ' 
        ' TextBox67
        ' 
        TextBox67.Location = New Point(522, 283)
        TextBox67.Name = "TextBox67"
        TextBox67.Size = New Size(46, 20)
        TextBox67.TabIndex = 313
        ' 
        ' TextBox68
        ' 
        TextBox68.Location = New Point(522, 309)
        TextBox68.Name = "TextBox68"
        TextBox68.Size = New Size(46, 20)
        TextBox68.TabIndex = 314
        ' 
        ' TextBox69
        ' 
        TextBox69.Location = New Point(522, 335)
        TextBox69.Name = "TextBox69"
        TextBox69.Size = New Size(46, 20)
        TextBox69.TabIndex = 315
        ' 
        ' TextBox70
        ' 
        TextBox70.Location = New Point(522, 360)
        TextBox70.Name = "TextBox70"
        TextBox70.Size = New Size(46, 20)
        TextBox70.TabIndex = 316
        ' 
        ' TextBox71
        ' 
        TextBox71.Location = New Point(522, 386)
        TextBox71.Name = "TextBox71"
        TextBox71.Size = New Size(46, 20)
        TextBox71.TabIndex = 317
        ' 
        ' TextBox72
        ' 
        TextBox72.Location = New Point(9, 313)
        TextBox72.Name = "TextBox72"
        TextBox72.Size = New Size(46, 20)
        TextBox72.TabIndex = 318
        ' 
        ' TextBox73
        ' 
        TextBox73.Location = New Point(574, 127)
        TextBox73.Name = "TextBox73"
        TextBox73.Size = New Size(46, 20)
        TextBox73.TabIndex = 319
        ' 
        ' TextBox74
        ' 
        TextBox74.Location = New Point(574, 153)
        TextBox74.Name = "TextBox74"
        TextBox74.Size = New Size(46, 20)
        TextBox74.TabIndex = 320
        ' 
        ' TextBox75
        ' 
        TextBox75.Location = New Point(574, 179)
        TextBox75.Name = "TextBox75"
        TextBox75.Size = New Size(46, 20)
        TextBox75.TabIndex = 321
        ' 
        ' TextBox76
        ' 
        TextBox76.Location = New Point(574, 205)
        TextBox76.Name = "TextBox76"
        TextBox76.Size = New Size(46, 20)
        TextBox76.TabIndex = 322
        ' 
        ' TextBox77
        ' 
        TextBox77.Location = New Point(574, 231)
        TextBox77.Name = "TextBox77"
        TextBox77.Size = New Size(46, 20)
        TextBox77.TabIndex = 323
        ' 
        ' TextBox78
        ' 
        TextBox78.Location = New Point(574, 257)
        TextBox78.Name = "TextBox78"
        TextBox78.Size = New Size(46, 20)
        TextBox78.TabIndex = 324
        ' 
        ' TextBox79
        ' 
        TextBox79.Location = New Point(574, 282)
        TextBox79.Name = "TextBox79"
        TextBox79.Size = New Size(46, 20)
        TextBox79.TabIndex = 325
        ' 
        ' TextBox80
        ' 
        TextBox80.Location = New Point(574, 309)
        TextBox80.Name = "TextBox80"
        TextBox80.Size = New Size(46, 20)
        TextBox80.TabIndex = 326
        ' 
        ' TextBox81
        ' 
        TextBox81.Location = New Point(574, 334)
        TextBox81.Name = "TextBox81"
        TextBox81.Size = New Size(46, 20)
        TextBox81.TabIndex = 327
        ' 
        ' TextBox82
        ' 
        TextBox82.Location = New Point(574, 360)
        TextBox82.Name = "TextBox82"
        TextBox82.Size = New Size(46, 20)
        TextBox82.TabIndex = 328
        ' 
        ' TextBox83
        ' 
        TextBox83.Location = New Point(61, 287)
        TextBox83.Name = "TextBox83"
        TextBox83.Size = New Size(46, 20)
        TextBox83.TabIndex = 329
        ' 
        ' TextBox84
        ' 
        TextBox84.Location = New Point(61, 313)
        TextBox84.Name = "TextBox84"
        TextBox84.Size = New Size(46, 20)
        TextBox84.TabIndex = 330
        ' 
        ' TextBox85
        ' 
        TextBox85.Location = New Point(9, 28)
        TextBox85.Name = "TextBox85"
        TextBox85.Size = New Size(60, 20)
        TextBox85.TabIndex = 331
        ' 
        ' TextBox86
        ' 
        TextBox86.Location = New Point(9, 54)
        TextBox86.Name = "TextBox86"
        TextBox86.Size = New Size(60, 20)
        TextBox86.TabIndex = 332
        ' 
        ' TextBox87
        ' 
        TextBox87.Location = New Point(9, 80)
        TextBox87.Name = "TextBox87"
        TextBox87.Size = New Size(60, 20)
        TextBox87.TabIndex = 333
        ' 
        ' TextBox88
        ' 
        TextBox88.Location = New Point(9, 106)
        TextBox88.Name = "TextBox88"
        TextBox88.Size = New Size(60, 20)
        TextBox88.TabIndex = 334
        ' 
        ' TextBox89
        ' 
        TextBox89.Location = New Point(9, 132)
        TextBox89.Name = "TextBox89"
        TextBox89.Size = New Size(60, 20)
        TextBox89.TabIndex = 335
        ' 
        ' TextBox90
        ' 
        TextBox90.Location = New Point(9, 158)
        TextBox90.Name = "TextBox90"
        TextBox90.Size = New Size(60, 20)
        TextBox90.TabIndex = 336
        ' 
        ' TextBox91
        ' 
        TextBox91.Location = New Point(9, 184)
        TextBox91.Name = "TextBox91"
        TextBox91.Size = New Size(60, 20)
        TextBox91.TabIndex = 337
        ' 
        ' TextBox92
        ' 
        TextBox92.Location = New Point(9, 210)
        TextBox92.Name = "TextBox92"
        TextBox92.Size = New Size(60, 20)
        TextBox92.TabIndex = 338
        ' 
        ' TextBox93
        ' 
        TextBox93.Location = New Point(9, 236)
        TextBox93.Name = "TextBox93"
        TextBox93.Size = New Size(60, 20)
        TextBox93.TabIndex = 339
        ' 
        ' TextBox94
        ' 
        TextBox94.Location = New Point(9, 261)
        TextBox94.Name = "TextBox94"
        TextBox94.Size = New Size(60, 20)
        TextBox94.TabIndex = 340
        ' 
        ' TextBox95
        ' 
        TextBox95.Location = New Point(9, 287)
        TextBox95.Name = "TextBox95"
        TextBox95.Size = New Size(60, 20)
        TextBox95.TabIndex = 341
        ' 
        ' TextBox96
        ' 
        TextBox96.Location = New Point(9, 313)
        TextBox96.Name = "TextBox96"
        TextBox96.Size = New Size(60, 20)
        TextBox96.TabIndex = 342
        ' 
        ' TextBox97
        ' 
        TextBox97.Location = New Point(75, 28)
        TextBox97.Name = "TextBox97"
        TextBox97.Size = New Size(46, 20)
        TextBox97.TabIndex = 343
        ' 
        ' TextBox98
        ' 
        TextBox98.Location = New Point(75, 54)
        TextBox98.Name = "TextBox98"
        TextBox98.Size = New Size(46, 20)
        TextBox98.TabIndex = 344
        ' 
        ' TextBox99
        ' 
        TextBox99.Location = New Point(75, 80)
        TextBox99.Name = "TextBox99"
        TextBox99.Size = New Size(46, 20)
        TextBox99.TabIndex = 345
        ' 
        ' TextBox100
        ' 
        TextBox100.Location = New Point(75, 106)
        TextBox100.Name = "TextBox100"
        TextBox100.Size = New Size(46, 20)
        TextBox100.TabIndex = 346
        ' 
        ' TextBox101
        ' 
        TextBox101.Location = New Point(75, 132)
        TextBox101.Name = "TextBox101"
        TextBox101.Size = New Size(46, 20)
        TextBox101.TabIndex = 347
        ' 
        ' TextBox102
        ' 
        TextBox102.Location = New Point(75, 158)
        TextBox102.Name = "TextBox102"
        TextBox102.Size = New Size(46, 20)
        TextBox102.TabIndex = 348
        ' 
        ' TextBox103
        ' 
        TextBox103.Location = New Point(75, 184)
        TextBox103.Name = "TextBox103"
        TextBox103.Size = New Size(46, 20)
        TextBox103.TabIndex = 349
        ' 
        ' TextBox104
        ' 
        TextBox104.Location = New Point(75, 209)
        TextBox104.Name = "TextBox104"
        TextBox104.Size = New Size(46, 20)
        TextBox104.TabIndex = 350
        ' 
        ' TextBox105
        ' 
        TextBox105.Location = New Point(75, 235)
        TextBox105.Name = "TextBox105"
        TextBox105.Size = New Size(46, 20)
        TextBox105.TabIndex = 351
        ' 
        ' TextBox106
        ' 
        TextBox106.Location = New Point(75, 261)
        TextBox106.Name = "TextBox106"
        TextBox106.Size = New Size(46, 20)
        TextBox106.TabIndex = 352
        ' 
        ' TextBox107
        ' 
        TextBox107.Location = New Point(75, 287)
        TextBox107.Name = "TextBox107"
        TextBox107.Size = New Size(46, 20)
        TextBox107.TabIndex = 353
        ' 
        ' TextBox108
        ' 
        TextBox108.Location = New Point(75, 313)
        TextBox108.Name = "TextBox108"
        TextBox108.Size = New Size(46, 20)
        TextBox108.TabIndex = 354
        ' 
        ' GroupBox1
        ' 
        GroupBox1.Location = New Point(14, 99)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Size = New Size(81, 342)
        GroupBox1.TabIndex = 359
        GroupBox1.TabStop = False
        GroupBox1.Text = "Dilution"
        ' 
        ' GroupBox2
        ' 
        GroupBox2.Location = New Point(107, 99)
        GroupBox2.Name = "GroupBox2"
        GroupBox2.Size = New Size(390, 342)
        GroupBox2.TabIndex = 360
        GroupBox2.TabStop = False
        GroupBox2.Text = "Select Samples"
        ' 
        ' GroupBox3
        ' 
        GroupBox3.Controls.Add(TextBox72)
        GroupBox3.Controls.Add(TextBox83)
        GroupBox3.Controls.Add(TextBox84)
        GroupBox3.Location = New Point(513, 99)
        GroupBox3.Name = "GroupBox3"
        GroupBox3.Size = New Size(119, 342)
        GroupBox3.TabIndex = 361
        GroupBox3.TabStop = False
        GroupBox3.Text = "Mean OD   CV (%)"
        ' 
        ' TextBox109
        ' 
        TextBox109.Location = New Point(106, 55)
        TextBox109.Name = "TextBox109"
        TextBox109.Size = New Size(81, 20)
        TextBox109.TabIndex = 363
        ' 
        ' TextBox110
        ' 
        TextBox110.Location = New Point(299, 31)
        TextBox110.Name = "TextBox110"
        TextBox110.Size = New Size(60, 20)
        TextBox110.TabIndex = 364
        ' 
        ' TextBox111
        ' 
        TextBox111.Location = New Point(299, 55)
        TextBox111.Name = "TextBox111"
        TextBox111.Size = New Size(60, 20)
        TextBox111.TabIndex = 365
        ' 
        ' TextBox112
        ' 
        TextBox112.Location = New Point(558, 29)
        TextBox112.Name = "TextBox112"
        TextBox112.Size = New Size(46, 20)
        TextBox112.TabIndex = 366
        ' 
        ' TextBox113
        ' 
        TextBox113.Location = New Point(558, 55)
        TextBox113.Name = "TextBox113"
        TextBox113.Size = New Size(46, 20)
        TextBox113.TabIndex = 367
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Location = New Point(12, 58)
        Label1.Name = "Label1"
        Label1.Size = New Size(88, 13)
        Label1.TabIndex = 368
        Label1.Text = "Number Included"
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.Location = New Point(199, 32)
        Label2.Name = "Label2"
        Label2.Size = New Size(73, 13)
        Label2.TabIndex = 369
        Label2.Text = "Concentration"
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.Location = New Point(200, 58)
        Label3.Name = "Label3"
        Label3.Size = New Size(41, 13)
        Label3.TabIndex = 370
        Label3.Text = " CV (%)"
        ' 
        ' Label4
        ' 
        Label4.AutoSize = True
        Label4.Location = New Point(469, 32)
        Label4.Name = "Label4"
        Label4.Size = New Size(84, 13)
        Label4.TabIndex = 371
        Label4.Text = "Min. OD Sample"
        ' 
        ' Label5
        ' 
        Label5.AutoSize = True
        Label5.Location = New Point(469, 58)
        Label5.Name = "Label5"
        Label5.Size = New Size(87, 13)
        Label5.TabIndex = 372
        Label5.Text = "Max. OD Sample"
        ' 
        ' GroupBox5
        ' 
        GroupBox5.Controls.Add(Label8)
        GroupBox5.Controls.Add(Label7)
        GroupBox5.Controls.Add(TextBox128)
        GroupBox5.Controls.Add(TextBox127)
        GroupBox5.Controls.Add(Label6)
        GroupBox5.Controls.Add(TextBox114)
        GroupBox5.Controls.Add(Label1)
        GroupBox5.Controls.Add(TextBox109)
        GroupBox5.Controls.Add(Label2)
        GroupBox5.Controls.Add(TextBox110)
        GroupBox5.Controls.Add(TextBox111)
        GroupBox5.Controls.Add(Label5)
        GroupBox5.Controls.Add(TextBox112)
        GroupBox5.Controls.Add(TextBox113)
        GroupBox5.Controls.Add(Label4)
        GroupBox5.Controls.Add(Label3)
        GroupBox5.Location = New Point(14, 7)
        GroupBox5.Name = "GroupBox5"
        GroupBox5.Size = New Size(618, 86)
        GroupBox5.TabIndex = 373
        GroupBox5.TabStop = False
        GroupBox5.Text = "Sample Statistics"
        ' 
        ' Label8
        ' 
        Label8.AutoSize = True
        Label8.Location = New Point(368, 15)
        Label8.Name = "Label8"
        Label8.Size = New Size(53, 13)
        Label8.TabIndex = 378
        Label8.Text = "Weighted"
        ' 
        ' Label7
        ' 
        Label7.AutoSize = True
        Label7.Location = New Point(302, 15)
        Label7.Name = "Label7"
        Label7.Size = New Size(30, 13)
        Label7.TabIndex = 377
        Label7.Text = "Plain"
        ' 
        ' TextBox128
        ' 
        TextBox128.Location = New Point(365, 55)
        TextBox128.Name = "TextBox128"
        TextBox128.Size = New Size(60, 20)
        TextBox128.TabIndex = 376
        ' 
        ' TextBox127
        ' 
        TextBox127.Location = New Point(365, 31)
        TextBox127.Name = "TextBox127"
        TextBox127.Size = New Size(60, 20)
        TextBox127.TabIndex = 375
        ' 
        ' Label6
        ' 
        Label6.AutoSize = True
        Label6.Location = New Point(12, 32)
        Label6.Name = "Label6"
        Label6.Size = New Size(73, 13)
        Label6.TabIndex = 374
        Label6.Text = "Sample Name"
        ' 
        ' TextBox114
        ' 
        TextBox114.Location = New Point(106, 29)
        TextBox114.Name = "TextBox114"
        TextBox114.Size = New Size(81, 20)
        TextBox114.TabIndex = 373
        ' 
        ' Button3
        ' 
        Button3.Location = New Point(81, 29)
        Button3.Name = "Button3"
        Button3.Size = New Size(29, 30)
        Button3.TabIndex = 357
        Button3.Text = ">"
        Button3.UseVisualStyleBackColor = True
        ' 
        ' Button4
        ' 
        Button4.Location = New Point(116, 29)
        Button4.Name = "Button4"
        Button4.Size = New Size(29, 30)
        Button4.TabIndex = 358
        Button4.Text = ">|"
        Button4.UseVisualStyleBackColor = True
        ' 
        ' Button2
        ' 
        Button2.Location = New Point(46, 29)
        Button2.Name = "Button2"
        Button2.Size = New Size(29, 30)
        Button2.TabIndex = 356
        Button2.Text = "<"
        Button2.UseVisualStyleBackColor = True
        ' 
        ' Button1
        ' 
        Button1.Location = New Point(11, 29)
        Button1.Name = "Button1"
        Button1.Size = New Size(29, 30)
        Button1.TabIndex = 355
        Button1.Text = "|<"
        Button1.UseVisualStyleBackColor = True
        ' 
        ' Button5
        ' 
        Button5.Location = New Point(151, 29)
        Button5.Name = "Button5"
        Button5.Size = New Size(54, 30)
        Button5.TabIndex = 375
        Button5.Text = "Finish"
        Button5.UseVisualStyleBackColor = True
        ' 
        ' GroupBox6
        ' 
        GroupBox6.Controls.Add(Button1)
        GroupBox6.Controls.Add(Button2)
        GroupBox6.Controls.Add(Button3)
        GroupBox6.Controls.Add(Button5)
        GroupBox6.Controls.Add(Button4)
        GroupBox6.Location = New Point(660, 7)
        GroupBox6.Name = "GroupBox6"
        GroupBox6.Size = New Size(212, 86)
        GroupBox6.TabIndex = 374
        GroupBox6.TabStop = False
        GroupBox6.Text = "Navigation"
        ' 
        ' TextBox115
        ' 
        TextBox115.Location = New Point(127, 28)
        TextBox115.Name = "TextBox115"
        TextBox115.Size = New Size(75, 20)
        TextBox115.TabIndex = 375
        ' 
        ' TextBox116
        ' 
        TextBox116.Location = New Point(127, 54)
        TextBox116.Name = "TextBox116"
        TextBox116.Size = New Size(75, 20)
        TextBox116.TabIndex = 376
        ' 
        ' TextBox117
        ' 
        TextBox117.Location = New Point(127, 80)
        TextBox117.Name = "TextBox117"
        TextBox117.Size = New Size(75, 20)
        TextBox117.TabIndex = 377
        ' 
        ' TextBox118
        ' 
        TextBox118.Location = New Point(127, 106)
        TextBox118.Name = "TextBox118"
        TextBox118.Size = New Size(75, 20)
        TextBox118.TabIndex = 378
        ' 
        ' TextBox119
        ' 
        TextBox119.Location = New Point(127, 132)
        TextBox119.Name = "TextBox119"
        TextBox119.Size = New Size(75, 20)
        TextBox119.TabIndex = 379
        ' 
        ' TextBox120
        ' 
        TextBox120.Location = New Point(127, 158)
        TextBox120.Name = "TextBox120"
        TextBox120.Size = New Size(75, 20)
        TextBox120.TabIndex = 380
        ' 
        ' TextBox121
        ' 
        TextBox121.Location = New Point(127, 184)
        TextBox121.Name = "TextBox121"
        TextBox121.Size = New Size(75, 20)
        TextBox121.TabIndex = 381
        ' 
        ' TextBox122
        ' 
        TextBox122.Location = New Point(127, 210)
        TextBox122.Name = "TextBox122"
        TextBox122.Size = New Size(75, 20)
        TextBox122.TabIndex = 382
        ' 
        ' TextBox123
        ' 
        TextBox123.Location = New Point(127, 236)
        TextBox123.Name = "TextBox123"
        TextBox123.Size = New Size(75, 20)
        TextBox123.TabIndex = 383
        ' 
        ' TextBox124
        ' 
        TextBox124.Location = New Point(127, 261)
        TextBox124.Name = "TextBox124"
        TextBox124.Size = New Size(75, 20)
        TextBox124.TabIndex = 384
        ' 
        ' TextBox125
        ' 
        TextBox125.Location = New Point(127, 287)
        TextBox125.Name = "TextBox125"
        TextBox125.Size = New Size(75, 20)
        TextBox125.TabIndex = 385
        ' 
        ' TextBox126
        ' 
        TextBox126.Location = New Point(127, 313)
        TextBox126.Name = "TextBox126"
        TextBox126.Size = New Size(75, 20)
        TextBox126.TabIndex = 386
        ' 
        ' GroupBox4
        ' 
        GroupBox4.Controls.Add(TextBox126)
        GroupBox4.Controls.Add(TextBox125)
        GroupBox4.Controls.Add(TextBox124)
        GroupBox4.Controls.Add(TextBox123)
        GroupBox4.Controls.Add(TextBox122)
        GroupBox4.Controls.Add(TextBox121)
        GroupBox4.Controls.Add(TextBox120)
        GroupBox4.Controls.Add(TextBox119)
        GroupBox4.Controls.Add(TextBox118)
        GroupBox4.Controls.Add(TextBox117)
        GroupBox4.Controls.Add(TextBox116)
        GroupBox4.Controls.Add(TextBox115)
        GroupBox4.Controls.Add(TextBox108)
        GroupBox4.Controls.Add(TextBox107)
        GroupBox4.Controls.Add(TextBox106)
        GroupBox4.Controls.Add(TextBox105)
        GroupBox4.Controls.Add(TextBox104)
        GroupBox4.Controls.Add(TextBox103)
        GroupBox4.Controls.Add(TextBox102)
        GroupBox4.Controls.Add(TextBox101)
        GroupBox4.Controls.Add(TextBox100)
        GroupBox4.Controls.Add(TextBox99)
        GroupBox4.Controls.Add(TextBox98)
        GroupBox4.Controls.Add(TextBox97)
        GroupBox4.Controls.Add(TextBox96)
        GroupBox4.Controls.Add(TextBox95)
        GroupBox4.Controls.Add(TextBox94)
        GroupBox4.Controls.Add(TextBox93)
        GroupBox4.Controls.Add(TextBox92)
        GroupBox4.Controls.Add(TextBox91)
        GroupBox4.Controls.Add(TextBox90)
        GroupBox4.Controls.Add(TextBox89)
        GroupBox4.Controls.Add(TextBox88)
        GroupBox4.Controls.Add(TextBox87)
        GroupBox4.Controls.Add(TextBox86)
        GroupBox4.Controls.Add(TextBox85)
        GroupBox4.Location = New Point(660, 99)
        GroupBox4.Name = "GroupBox4"
        GroupBox4.Size = New Size(212, 342)
        GroupBox4.TabIndex = 387
        GroupBox4.TabStop = False
        GroupBox4.Text = "Mean Conc     CV (%)       Weight"
        ' 
        ' FormSampleSel
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(884, 457)
        Controls.Add(GroupBox4)
        Controls.Add(TextBox82)
        Controls.Add(TextBox81)
        Controls.Add(TextBox80)
        Controls.Add(TextBox79)
        Controls.Add(TextBox78)
        Controls.Add(TextBox77)
        Controls.Add(TextBox76)
        Controls.Add(TextBox75)
        Controls.Add(TextBox74)
        Controls.Add(TextBox73)
        Controls.Add(TextBox71)
        Controls.Add(TextBox70)
        Controls.Add(TextBox69)
        Controls.Add(TextBox68)
        Controls.Add(TextBox67)
        Controls.Add(TextBox66)
        Controls.Add(TextBox65)
        Controls.Add(TextBox64)
        Controls.Add(TextBox63)
        Controls.Add(TextBox62)
        Controls.Add(TextBox61)
        Controls.Add(TextBox60)
        Controls.Add(TextBox59)
        Controls.Add(TextBox58)
        Controls.Add(TextBox57)
        Controls.Add(TextBox56)
        Controls.Add(TextBox55)
        Controls.Add(TextBox54)
        Controls.Add(TextBox53)
        Controls.Add(TextBox52)
        Controls.Add(TextBox51)
        Controls.Add(TextBox50)
        Controls.Add(TextBox49)
        Controls.Add(CheckBox48)
        Controls.Add(TextBox48)
        Controls.Add(CheckBox47)
        Controls.Add(TextBox47)
        Controls.Add(CheckBox46)
        Controls.Add(TextBox46)
        Controls.Add(CheckBox45)
        Controls.Add(TextBox45)
        Controls.Add(CheckBox44)
        Controls.Add(TextBox44)
        Controls.Add(CheckBox43)
        Controls.Add(TextBox43)
        Controls.Add(CheckBox42)
        Controls.Add(TextBox42)
        Controls.Add(CheckBox41)
        Controls.Add(TextBox41)
        Controls.Add(CheckBox40)
        Controls.Add(TextBox40)
        Controls.Add(CheckBox39)
        Controls.Add(TextBox39)
        Controls.Add(CheckBox38)
        Controls.Add(TextBox38)
        Controls.Add(CheckBox37)
        Controls.Add(TextBox37)
        Controls.Add(CheckBox36)
        Controls.Add(TextBox36)
        Controls.Add(CheckBox35)
        Controls.Add(TextBox35)
        Controls.Add(CheckBox34)
        Controls.Add(TextBox34)
        Controls.Add(CheckBox33)
        Controls.Add(TextBox33)
        Controls.Add(CheckBox32)
        Controls.Add(TextBox32)
        Controls.Add(CheckBox31)
        Controls.Add(TextBox31)
        Controls.Add(CheckBox30)
        Controls.Add(TextBox30)
        Controls.Add(CheckBox29)
        Controls.Add(TextBox29)
        Controls.Add(CheckBox28)
        Controls.Add(TextBox28)
        Controls.Add(CheckBox27)
        Controls.Add(TextBox27)
        Controls.Add(CheckBox26)
        Controls.Add(TextBox26)
        Controls.Add(CheckBox25)
        Controls.Add(TextBox25)
        Controls.Add(CheckBox24)
        Controls.Add(TextBox23)
        Controls.Add(CheckBox23)
        Controls.Add(TextBox22)
        Controls.Add(CheckBox22)
        Controls.Add(TextBox21)
        Controls.Add(CheckBox21)
        Controls.Add(TextBox20)
        Controls.Add(CheckBox20)
        Controls.Add(TextBox19)
        Controls.Add(CheckBox19)
        Controls.Add(TextBox18)
        Controls.Add(CheckBox18)
        Controls.Add(TextBox17)
        Controls.Add(CheckBox17)
        Controls.Add(TextBox16)
        Controls.Add(CheckBox16)
        Controls.Add(TextBox15)
        Controls.Add(CheckBox15)
        Controls.Add(TextBox14)
        Controls.Add(CheckBox14)
        Controls.Add(TextBox13)
        Controls.Add(CheckBox13)
        Controls.Add(TextBox12)
        Controls.Add(CheckBox12)
        Controls.Add(TextBox11)
        Controls.Add(CheckBox11)
        Controls.Add(TextBox10)
        Controls.Add(CheckBox10)
        Controls.Add(TextBox9)
        Controls.Add(CheckBox9)
        Controls.Add(TextBox8)
        Controls.Add(CheckBox8)
        Controls.Add(TextBox7)
        Controls.Add(CheckBox7)
        Controls.Add(TextBox6)
        Controls.Add(CheckBox6)
        Controls.Add(TextBox5)
        Controls.Add(CheckBox5)
        Controls.Add(TextBox4)
        Controls.Add(CheckBox4)
        Controls.Add(TextBox3)
        Controls.Add(CheckBox3)
        Controls.Add(TextBox2)
        Controls.Add(CheckBox2)
        Controls.Add(TextBox1)
        Controls.Add(CheckBox1)
        Controls.Add(TextBox24)
        Controls.Add(GroupBox1)
        Controls.Add(GroupBox2)
        Controls.Add(GroupBox3)
        Controls.Add(GroupBox5)
        Controls.Add(GroupBox6)
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        Location = New Point(50, 250)
        MaximizeBox = False
        MaximumSize = New Size(900, 496)
        MinimumSize = New Size(900, 496)
        Name = "FormSampleSel"
        StartPosition = FormStartPosition.Manual
        Text = "Form2"
        GroupBox3.ResumeLayout(False)
        GroupBox3.PerformLayout()
        GroupBox5.ResumeLayout(False)
        GroupBox5.PerformLayout()
        GroupBox6.ResumeLayout(False)
        GroupBox4.ResumeLayout(False)
        GroupBox4.PerformLayout()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents CheckBox48 As CheckBox
    Friend WithEvents TextBox48 As TextBox
    Friend WithEvents CheckBox47 As CheckBox
    Friend WithEvents TextBox47 As TextBox
    Friend WithEvents CheckBox46 As CheckBox
    Friend WithEvents TextBox46 As TextBox
    Friend WithEvents CheckBox45 As CheckBox
    Friend WithEvents TextBox45 As TextBox
    Friend WithEvents CheckBox44 As CheckBox
    Friend WithEvents TextBox44 As TextBox
    Friend WithEvents CheckBox43 As CheckBox
    Friend WithEvents TextBox43 As TextBox
    Friend WithEvents CheckBox42 As CheckBox
    Friend WithEvents TextBox42 As TextBox
    Friend WithEvents CheckBox41 As CheckBox
    Friend WithEvents TextBox41 As TextBox
    Friend WithEvents CheckBox40 As CheckBox
    Friend WithEvents TextBox40 As TextBox
    Friend WithEvents CheckBox39 As CheckBox
    Friend WithEvents TextBox39 As TextBox
    Friend WithEvents CheckBox38 As CheckBox
    Friend WithEvents TextBox38 As TextBox
    Friend WithEvents CheckBox37 As CheckBox
    Friend WithEvents TextBox37 As TextBox
    Friend WithEvents CheckBox36 As CheckBox
    Friend WithEvents TextBox36 As TextBox
    Friend WithEvents CheckBox35 As CheckBox
    Friend WithEvents TextBox35 As TextBox
    Friend WithEvents CheckBox34 As CheckBox
    Friend WithEvents TextBox34 As TextBox
    Friend WithEvents CheckBox33 As CheckBox
    Friend WithEvents TextBox33 As TextBox
    Friend WithEvents CheckBox32 As CheckBox
    Friend WithEvents TextBox32 As TextBox
    Friend WithEvents CheckBox31 As CheckBox
    Friend WithEvents TextBox31 As TextBox
    Friend WithEvents CheckBox30 As CheckBox
    Friend WithEvents TextBox30 As TextBox
    Friend WithEvents CheckBox29 As CheckBox
    Friend WithEvents TextBox29 As TextBox
    Friend WithEvents CheckBox28 As CheckBox
    Friend WithEvents TextBox28 As TextBox
    Friend WithEvents CheckBox27 As CheckBox
    Friend WithEvents TextBox27 As TextBox
    Friend WithEvents CheckBox26 As CheckBox
    Friend WithEvents TextBox26 As TextBox
    Friend WithEvents CheckBox25 As CheckBox
    Friend WithEvents TextBox25 As TextBox
    Friend WithEvents CheckBox24 As CheckBox
    Friend WithEvents TextBox23 As TextBox
    Friend WithEvents CheckBox23 As CheckBox
    Friend WithEvents TextBox22 As TextBox
    Friend WithEvents CheckBox22 As CheckBox
    Friend WithEvents TextBox21 As TextBox
    Friend WithEvents CheckBox21 As CheckBox
    Friend WithEvents TextBox20 As TextBox
    Friend WithEvents CheckBox20 As CheckBox
    Friend WithEvents TextBox19 As TextBox
    Friend WithEvents CheckBox19 As CheckBox
    Friend WithEvents TextBox18 As TextBox
    Friend WithEvents CheckBox18 As CheckBox
    Friend WithEvents TextBox17 As TextBox
    Friend WithEvents CheckBox17 As CheckBox
    Friend WithEvents TextBox16 As TextBox
    Friend WithEvents CheckBox16 As CheckBox
    Friend WithEvents TextBox15 As TextBox
    Friend WithEvents CheckBox15 As CheckBox
    Friend WithEvents TextBox14 As TextBox
    Friend WithEvents CheckBox14 As CheckBox
    Friend WithEvents TextBox13 As TextBox
    Friend WithEvents CheckBox13 As CheckBox
    Friend WithEvents TextBox12 As TextBox
    Friend WithEvents CheckBox12 As CheckBox
    Friend WithEvents TextBox11 As TextBox
    Friend WithEvents CheckBox11 As CheckBox
    Friend WithEvents TextBox10 As TextBox
    Friend WithEvents CheckBox10 As CheckBox
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents CheckBox9 As CheckBox
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents CheckBox8 As CheckBox
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents CheckBox7 As CheckBox
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents CheckBox6 As CheckBox
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents CheckBox5 As CheckBox
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents TextBox24 As TextBox
    Friend WithEvents TextBox49 As TextBox
    Friend WithEvents TextBox50 As TextBox
    Friend WithEvents TextBox51 As TextBox
    Friend WithEvents TextBox52 As TextBox
    Friend WithEvents TextBox53 As TextBox
    Friend WithEvents TextBox54 As TextBox
    Friend WithEvents TextBox55 As TextBox
    Friend WithEvents TextBox56 As TextBox
    Friend WithEvents TextBox57 As TextBox
    Friend WithEvents TextBox58 As TextBox
    Friend WithEvents TextBox59 As TextBox
    Friend WithEvents TextBox60 As TextBox
    Friend WithEvents TextBox61 As TextBox
    Friend WithEvents TextBox62 As TextBox
    Friend WithEvents TextBox63 As TextBox
    Friend WithEvents TextBox64 As TextBox
    Friend WithEvents TextBox65 As TextBox
    Friend WithEvents TextBox66 As TextBox
    Friend WithEvents TextBox67 As TextBox
    Friend WithEvents TextBox68 As TextBox
    Friend WithEvents TextBox69 As TextBox
    Friend WithEvents TextBox70 As TextBox
    Friend WithEvents TextBox71 As TextBox
    Friend WithEvents TextBox72 As TextBox
    Friend WithEvents TextBox73 As TextBox
    Friend WithEvents TextBox74 As TextBox
    Friend WithEvents TextBox75 As TextBox
    Friend WithEvents TextBox76 As TextBox
    Friend WithEvents TextBox77 As TextBox
    Friend WithEvents TextBox78 As TextBox
    Friend WithEvents TextBox79 As TextBox
    Friend WithEvents TextBox80 As TextBox
    Friend WithEvents TextBox81 As TextBox
    Friend WithEvents TextBox82 As TextBox
    Friend WithEvents TextBox83 As TextBox
    Friend WithEvents TextBox84 As TextBox
    Friend WithEvents TextBox85 As TextBox
    Friend WithEvents TextBox86 As TextBox
    Friend WithEvents TextBox87 As TextBox
    Friend WithEvents TextBox88 As TextBox
    Friend WithEvents TextBox89 As TextBox
    Friend WithEvents TextBox90 As TextBox
    Friend WithEvents TextBox91 As TextBox
    Friend WithEvents TextBox92 As TextBox
    Friend WithEvents TextBox93 As TextBox
    Friend WithEvents TextBox94 As TextBox
    Friend WithEvents TextBox95 As TextBox
    Friend WithEvents TextBox96 As TextBox
    Friend WithEvents TextBox97 As TextBox
    Friend WithEvents TextBox98 As TextBox
    Friend WithEvents TextBox99 As TextBox
    Friend WithEvents TextBox100 As TextBox
    Friend WithEvents TextBox101 As TextBox
    Friend WithEvents TextBox102 As TextBox
    Friend WithEvents TextBox103 As TextBox
    Friend WithEvents TextBox104 As TextBox
    Friend WithEvents TextBox105 As TextBox
    Friend WithEvents TextBox106 As TextBox
    Friend WithEvents TextBox107 As TextBox
    Friend WithEvents TextBox108 As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents TextBox109 As TextBox
    Friend WithEvents TextBox110 As TextBox
    Friend WithEvents TextBox111 As TextBox
    Friend WithEvents TextBox112 As TextBox
    Friend WithEvents TextBox113 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents Button3 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents Label6 As Label
    Friend WithEvents TextBox114 As TextBox
    Friend WithEvents TextBox115 As TextBox
    Friend WithEvents TextBox116 As TextBox
    Friend WithEvents TextBox117 As TextBox
    Friend WithEvents TextBox118 As TextBox
    Friend WithEvents TextBox119 As TextBox
    Friend WithEvents TextBox120 As TextBox
    Friend WithEvents TextBox121 As TextBox
    Friend WithEvents TextBox122 As TextBox
    Friend WithEvents TextBox123 As TextBox
    Friend WithEvents TextBox124 As TextBox
End Class
