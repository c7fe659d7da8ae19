Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Reg_30001 = New System.Windows.Forms.TextBox
        Me.Reg_30002 = New System.Windows.Forms.TextBox
        Me.Reg_30003 = New System.Windows.Forms.TextBox
        Me.Reg_30004 = New System.Windows.Forms.TextBox
        Me.Reg_30005 = New System.Windows.Forms.TextBox
        Me.Reg_30006 = New System.Windows.Forms.TextBox
        Me.Reg_30007 = New System.Windows.Forms.TextBox
        Me.Reg_30008 = New System.Windows.Forms.TextBox
        Me.Reg_30009 = New System.Windows.Forms.TextBox
        Me.Reg_30010 = New System.Windows.Forms.TextBox
        Me.Reg_40001 = New System.Windows.Forms.TextBox
        Me.Reg_40002 = New System.Windows.Forms.TextBox
        Me.Reg_40003 = New System.Windows.Forms.TextBox
        Me.Reg_40004 = New System.Windows.Forms.TextBox
        Me.Reg_40005 = New System.Windows.Forms.TextBox
        Me.Reg_40007 = New System.Windows.Forms.TextBox
        Me.Reg_40008 = New System.Windows.Forms.TextBox
        Me.Reg_40009 = New System.Windows.Forms.TextBox
        Me.Reg_40014 = New System.Windows.Forms.TextBox
        Me.Reg_40013 = New System.Windows.Forms.TextBox
        Me.Reg_40012 = New System.Windows.Forms.TextBox
        Me.Reg_40011 = New System.Windows.Forms.TextBox
        Me.Reg_40010 = New System.Windows.Forms.TextBox
        Me.Reg_40018 = New System.Windows.Forms.TextBox
        Me.Reg_40017 = New System.Windows.Forms.TextBox
        Me.Reg_40016 = New System.Windows.Forms.TextBox
        Me.Reg_40015 = New System.Windows.Forms.TextBox
        Me.Reg_40020 = New System.Windows.Forms.TextBox
        Me.Reg_40019 = New System.Windows.Forms.TextBox
        Me.Reg_40206 = New System.Windows.Forms.TextBox
        Me.Reg_40205 = New System.Windows.Forms.TextBox
        Me.Reg_40204 = New System.Windows.Forms.TextBox
        Me.Reg_40203 = New System.Windows.Forms.TextBox
        Me.Reg_40202 = New System.Windows.Forms.TextBox
        Me.Reg_40201 = New System.Windows.Forms.TextBox
        Me.Reg_40206N = New System.Windows.Forms.TextBox
        Me.Reg_40205N = New System.Windows.Forms.TextBox
        Me.Reg_40204N = New System.Windows.Forms.TextBox
        Me.Reg_40203N = New System.Windows.Forms.TextBox
        Me.Reg_40202N = New System.Windows.Forms.TextBox
        Me.Reg_40201N = New System.Windows.Forms.TextBox
        Me.Reg_40020N = New System.Windows.Forms.TextBox
        Me.Reg_40019N = New System.Windows.Forms.TextBox
        Me.Reg_40018N = New System.Windows.Forms.TextBox
        Me.Reg_40017N = New System.Windows.Forms.TextBox
        Me.Reg_40016N = New System.Windows.Forms.TextBox
        Me.Reg_40015N = New System.Windows.Forms.TextBox
        Me.Reg_40014N = New System.Windows.Forms.TextBox
        Me.Reg_40013N = New System.Windows.Forms.TextBox
        Me.Reg_40012N = New System.Windows.Forms.TextBox
        Me.Reg_40011N = New System.Windows.Forms.TextBox
        Me.Reg_40010N = New System.Windows.Forms.TextBox
        Me.Reg_40009N = New System.Windows.Forms.TextBox
        Me.Reg_40008N = New System.Windows.Forms.TextBox
        Me.Reg_40007N = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button15 = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.Button17 = New System.Windows.Forms.Button
        Me.Button18 = New System.Windows.Forms.Button
        Me.Button19 = New System.Windows.Forms.Button
        Me.Button20 = New System.Windows.Forms.Button
        Me.Button201 = New System.Windows.Forms.Button
        Me.Button202 = New System.Windows.Forms.Button
        Me.Button203 = New System.Windows.Forms.Button
        Me.Button204 = New System.Windows.Forms.Button
        Me.Button205 = New System.Windows.Forms.Button
        Me.Button206 = New System.Windows.Forms.Button
        Me.Button21 = New System.Windows.Forms.Button
        Me.Button22 = New System.Windows.Forms.Button
        Me.Reg_40022N = New System.Windows.Forms.TextBox
        Me.Reg_40021N = New System.Windows.Forms.TextBox
        Me.Reg_40022 = New System.Windows.Forms.TextBox
        Me.Reg_40021 = New System.Windows.Forms.TextBox
        Me.Button23 = New System.Windows.Forms.Button
        Me.Button24 = New System.Windows.Forms.Button
        Me.Reg_40024N = New System.Windows.Forms.TextBox
        Me.Reg_40023N = New System.Windows.Forms.TextBox
        Me.Reg_40024 = New System.Windows.Forms.TextBox
        Me.Reg_40023 = New System.Windows.Forms.TextBox
        Me.Button25 = New System.Windows.Forms.Button
        Me.Button26 = New System.Windows.Forms.Button
        Me.Reg_40026N = New System.Windows.Forms.TextBox
        Me.Reg_40025N = New System.Windows.Forms.TextBox
        Me.Reg_40026 = New System.Windows.Forms.TextBox
        Me.Reg_40025 = New System.Windows.Forms.TextBox
        Me.Button27 = New System.Windows.Forms.Button
        Me.Button28 = New System.Windows.Forms.Button
        Me.Reg_40028N = New System.Windows.Forms.TextBox
        Me.Reg_40027N = New System.Windows.Forms.TextBox
        Me.Reg_40028 = New System.Windows.Forms.TextBox
        Me.Reg_40027 = New System.Windows.Forms.TextBox
        Me.Button29 = New System.Windows.Forms.Button
        Me.Button30 = New System.Windows.Forms.Button
        Me.Reg_40030N = New System.Windows.Forms.TextBox
        Me.Reg_40029N = New System.Windows.Forms.TextBox
        Me.Reg_40030 = New System.Windows.Forms.TextBox
        Me.Reg_40029 = New System.Windows.Forms.TextBox
        Me.Button31 = New System.Windows.Forms.Button
        Me.Button32 = New System.Windows.Forms.Button
        Me.Reg_40032N = New System.Windows.Forms.TextBox
        Me.Reg_40031N = New System.Windows.Forms.TextBox
        Me.Reg_40032 = New System.Windows.Forms.TextBox
        Me.Reg_40031 = New System.Windows.Forms.TextBox
        Me.Button33 = New System.Windows.Forms.Button
        Me.Button34 = New System.Windows.Forms.Button
        Me.Reg_40034N = New System.Windows.Forms.TextBox
        Me.Reg_40033N = New System.Windows.Forms.TextBox
        Me.Reg_40034 = New System.Windows.Forms.TextBox
        Me.Reg_40033 = New System.Windows.Forms.TextBox
        Me.Button35 = New System.Windows.Forms.Button
        Me.Reg_40035N = New System.Windows.Forms.TextBox
        Me.Reg_40035 = New System.Windows.Forms.TextBox
        Me.Temperature = New System.Windows.Forms.TextBox
        Me.CO2 = New System.Windows.Forms.TextBox
        Me.RH = New System.Windows.Forms.TextBox
        Me.Grader = New System.Windows.Forms.Label
        Me.CO2_koncentration = New System.Windows.Forms.Label
        Me.Fugtighed = New System.Windows.Forms.Label
        Me.Button209 = New System.Windows.Forms.Button
        Me.Button208 = New System.Windows.Forms.Button
        Me.Button207 = New System.Windows.Forms.Button
        Me.Reg_40209N = New System.Windows.Forms.TextBox
        Me.Reg_40208N = New System.Windows.Forms.TextBox
        Me.Reg_40207N = New System.Windows.Forms.TextBox
        Me.Reg_40209 = New System.Windows.Forms.TextBox
        Me.Reg_40208 = New System.Windows.Forms.TextBox
        Me.Reg_40207 = New System.Windows.Forms.TextBox
        Me.FindUnit = New System.Windows.Forms.Button
        Me.Button36 = New System.Windows.Forms.Button
        Me.Reg_40036N = New System.Windows.Forms.TextBox
        Me.Reg_40036 = New System.Windows.Forms.TextBox
        Me.RefreshData = New System.Windows.Forms.Button
        Me.OpenFile = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.UserGuide = New System.Windows.Forms.Button
        Me.SaveToFile = New System.Windows.Forms.Button
        Me.Reg_30011 = New System.Windows.Forms.TextBox
        Me.SaveToRegisters = New System.Windows.Forms.Button
        Me.Progress = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Saving = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Reg_30012 = New System.Windows.Forms.TextBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Reg_40004N = New System.Windows.Forms.TextBox
        Me.Reg_40003N = New System.Windows.Forms.TextBox
        Me.Reg_40038 = New System.Windows.Forms.TextBox
        Me.Reg_40038N = New System.Windows.Forms.TextBox
        Me.Button38 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Reg_40006N = New System.Windows.Forms.TextBox
        Me.Reg_40006 = New System.Windows.Forms.TextBox
        Me.Button37 = New System.Windows.Forms.Button
        Me.Reg_40037N = New System.Windows.Forms.TextBox
        Me.Reg_40037 = New System.Windows.Forms.TextBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Reg_30001
        '
        Me.Reg_30001.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_30001.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_30001.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_30001.Location = New System.Drawing.Point(17, 101)
        Me.Reg_30001.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_30001.Name = "Reg_30001"
        Me.Reg_30001.ReadOnly = True
        Me.Reg_30001.Size = New System.Drawing.Size(478, 23)
        Me.Reg_30001.TabIndex = 51
        Me.Reg_30001.TabStop = False
        '
        'Reg_30002
        '
        Me.Reg_30002.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_30002.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_30002.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_30002.Location = New System.Drawing.Point(17, 125)
        Me.Reg_30002.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_30002.Name = "Reg_30002"
        Me.Reg_30002.ReadOnly = True
        Me.Reg_30002.Size = New System.Drawing.Size(478, 23)
        Me.Reg_30002.TabIndex = 52
        Me.Reg_30002.TabStop = False
        '
        'Reg_30003
        '
        Me.Reg_30003.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_30003.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_30003.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_30003.Location = New System.Drawing.Point(17, 149)
        Me.Reg_30003.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_30003.Name = "Reg_30003"
        Me.Reg_30003.ReadOnly = True
        Me.Reg_30003.Size = New System.Drawing.Size(478, 23)
        Me.Reg_30003.TabIndex = 53
        Me.Reg_30003.TabStop = False
        '
        'Reg_30004
        '
        Me.Reg_30004.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_30004.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_30004.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_30004.Location = New System.Drawing.Point(17, 173)
        Me.Reg_30004.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_30004.Name = "Reg_30004"
        Me.Reg_30004.ReadOnly = True
        Me.Reg_30004.Size = New System.Drawing.Size(478, 23)
        Me.Reg_30004.TabIndex = 54
        Me.Reg_30004.TabStop = False
        '
        'Reg_30005
        '
        Me.Reg_30005.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_30005.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_30005.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_30005.Location = New System.Drawing.Point(17, 197)
        Me.Reg_30005.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_30005.Name = "Reg_30005"
        Me.Reg_30005.ReadOnly = True
        Me.Reg_30005.Size = New System.Drawing.Size(478, 23)
        Me.Reg_30005.TabIndex = 55
        Me.Reg_30005.TabStop = False
        '
        'Reg_30006
        '
        Me.Reg_30006.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_30006.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_30006.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_30006.Location = New System.Drawing.Point(17, 221)
        Me.Reg_30006.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_30006.Name = "Reg_30006"
        Me.Reg_30006.ReadOnly = True
        Me.Reg_30006.Size = New System.Drawing.Size(478, 23)
        Me.Reg_30006.TabIndex = 56
        Me.Reg_30006.TabStop = False
        '
        'Reg_30007
        '
        Me.Reg_30007.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_30007.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_30007.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_30007.Location = New System.Drawing.Point(17, 245)
        Me.Reg_30007.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_30007.Name = "Reg_30007"
        Me.Reg_30007.ReadOnly = True
        Me.Reg_30007.Size = New System.Drawing.Size(478, 23)
        Me.Reg_30007.TabIndex = 57
        Me.Reg_30007.TabStop = False
        '
        'Reg_30008
        '
        Me.Reg_30008.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_30008.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_30008.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_30008.Location = New System.Drawing.Point(17, 269)
        Me.Reg_30008.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_30008.Name = "Reg_30008"
        Me.Reg_30008.ReadOnly = True
        Me.Reg_30008.Size = New System.Drawing.Size(478, 23)
        Me.Reg_30008.TabIndex = 58
        Me.Reg_30008.TabStop = False
        '
        'Reg_30009
        '
        Me.Reg_30009.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_30009.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_30009.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_30009.Location = New System.Drawing.Point(17, 293)
        Me.Reg_30009.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_30009.Name = "Reg_30009"
        Me.Reg_30009.ReadOnly = True
        Me.Reg_30009.Size = New System.Drawing.Size(478, 23)
        Me.Reg_30009.TabIndex = 59
        Me.Reg_30009.TabStop = False
        '
        'Reg_30010
        '
        Me.Reg_30010.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_30010.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_30010.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_30010.Location = New System.Drawing.Point(17, 317)
        Me.Reg_30010.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_30010.Name = "Reg_30010"
        Me.Reg_30010.ReadOnly = True
        Me.Reg_30010.Size = New System.Drawing.Size(478, 23)
        Me.Reg_30010.TabIndex = 60
        Me.Reg_30010.TabStop = False
        '
        'Reg_40001
        '
        Me.Reg_40001.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40001.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40001.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40001.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Reg_40001.Location = New System.Drawing.Point(17, 635)
        Me.Reg_40001.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40001.Name = "Reg_40001"
        Me.Reg_40001.ReadOnly = True
        Me.Reg_40001.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40001.TabIndex = 101
        Me.Reg_40001.TabStop = False
        '
        'Reg_40002
        '
        Me.Reg_40002.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40002.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40002.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40002.Location = New System.Drawing.Point(17, 659)
        Me.Reg_40002.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40002.Name = "Reg_40002"
        Me.Reg_40002.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40002.TabIndex = 102
        Me.Reg_40002.TabStop = False
        '
        'Reg_40003
        '
        Me.Reg_40003.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40003.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40003.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40003.Location = New System.Drawing.Point(17, 683)
        Me.Reg_40003.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40003.Name = "Reg_40003"
        Me.Reg_40003.Size = New System.Drawing.Size(477, 23)
        Me.Reg_40003.TabIndex = 103
        Me.Reg_40003.TabStop = False
        '
        'Reg_40004
        '
        Me.Reg_40004.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40004.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40004.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40004.Location = New System.Drawing.Point(17, 707)
        Me.Reg_40004.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40004.Name = "Reg_40004"
        Me.Reg_40004.Size = New System.Drawing.Size(477, 23)
        Me.Reg_40004.TabIndex = 104
        Me.Reg_40004.TabStop = False
        '
        'Reg_40005
        '
        Me.Reg_40005.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40005.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40005.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40005.Location = New System.Drawing.Point(17, 731)
        Me.Reg_40005.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40005.Name = "Reg_40005"
        Me.Reg_40005.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40005.TabIndex = 105
        Me.Reg_40005.TabStop = False
        '
        'Reg_40007
        '
        Me.Reg_40007.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40007.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40007.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40007.Location = New System.Drawing.Point(713, 6)
        Me.Reg_40007.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40007.Name = "Reg_40007"
        Me.Reg_40007.ReadOnly = True
        Me.Reg_40007.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40007.TabIndex = 107
        Me.Reg_40007.TabStop = False
        '
        'Reg_40008
        '
        Me.Reg_40008.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40008.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reg_40008.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40008.Location = New System.Drawing.Point(713, 30)
        Me.Reg_40008.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40008.Name = "Reg_40008"
        Me.Reg_40008.ReadOnly = True
        Me.Reg_40008.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40008.TabIndex = 108
        Me.Reg_40008.TabStop = False
        '
        'Reg_40009
        '
        Me.Reg_40009.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40009.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reg_40009.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40009.Location = New System.Drawing.Point(713, 54)
        Me.Reg_40009.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40009.Name = "Reg_40009"
        Me.Reg_40009.ReadOnly = True
        Me.Reg_40009.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40009.TabIndex = 109
        Me.Reg_40009.TabStop = False
        '
        'Reg_40014
        '
        Me.Reg_40014.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40014.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40014.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40014.Location = New System.Drawing.Point(713, 174)
        Me.Reg_40014.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40014.Name = "Reg_40014"
        Me.Reg_40014.ReadOnly = True
        Me.Reg_40014.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40014.TabIndex = 114
        Me.Reg_40014.TabStop = False
        '
        'Reg_40013
        '
        Me.Reg_40013.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40013.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reg_40013.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40013.Location = New System.Drawing.Point(713, 150)
        Me.Reg_40013.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40013.Name = "Reg_40013"
        Me.Reg_40013.ReadOnly = True
        Me.Reg_40013.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40013.TabIndex = 113
        Me.Reg_40013.TabStop = False
        '
        'Reg_40012
        '
        Me.Reg_40012.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40012.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reg_40012.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40012.Location = New System.Drawing.Point(713, 126)
        Me.Reg_40012.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40012.Name = "Reg_40012"
        Me.Reg_40012.ReadOnly = True
        Me.Reg_40012.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40012.TabIndex = 112
        Me.Reg_40012.TabStop = False
        '
        'Reg_40011
        '
        Me.Reg_40011.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40011.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reg_40011.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40011.Location = New System.Drawing.Point(713, 102)
        Me.Reg_40011.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40011.Name = "Reg_40011"
        Me.Reg_40011.ReadOnly = True
        Me.Reg_40011.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40011.TabIndex = 111
        Me.Reg_40011.TabStop = False
        '
        'Reg_40010
        '
        Me.Reg_40010.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40010.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reg_40010.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40010.Location = New System.Drawing.Point(713, 78)
        Me.Reg_40010.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40010.Name = "Reg_40010"
        Me.Reg_40010.ReadOnly = True
        Me.Reg_40010.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40010.TabIndex = 110
        Me.Reg_40010.TabStop = False
        '
        'Reg_40018
        '
        Me.Reg_40018.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40018.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40018.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40018.Location = New System.Drawing.Point(713, 270)
        Me.Reg_40018.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40018.Name = "Reg_40018"
        Me.Reg_40018.ReadOnly = True
        Me.Reg_40018.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40018.TabIndex = 118
        Me.Reg_40018.TabStop = False
        '
        'Reg_40017
        '
        Me.Reg_40017.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40017.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40017.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40017.Location = New System.Drawing.Point(713, 246)
        Me.Reg_40017.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40017.Name = "Reg_40017"
        Me.Reg_40017.ReadOnly = True
        Me.Reg_40017.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40017.TabIndex = 117
        Me.Reg_40017.TabStop = False
        '
        'Reg_40016
        '
        Me.Reg_40016.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40016.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40016.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40016.Location = New System.Drawing.Point(713, 222)
        Me.Reg_40016.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40016.Name = "Reg_40016"
        Me.Reg_40016.ReadOnly = True
        Me.Reg_40016.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40016.TabIndex = 116
        Me.Reg_40016.TabStop = False
        '
        'Reg_40015
        '
        Me.Reg_40015.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40015.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40015.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40015.Location = New System.Drawing.Point(713, 198)
        Me.Reg_40015.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40015.Name = "Reg_40015"
        Me.Reg_40015.ReadOnly = True
        Me.Reg_40015.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40015.TabIndex = 115
        Me.Reg_40015.TabStop = False
        '
        'Reg_40020
        '
        Me.Reg_40020.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40020.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40020.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40020.Location = New System.Drawing.Point(713, 318)
        Me.Reg_40020.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40020.Name = "Reg_40020"
        Me.Reg_40020.ReadOnly = True
        Me.Reg_40020.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40020.TabIndex = 120
        Me.Reg_40020.TabStop = False
        '
        'Reg_40019
        '
        Me.Reg_40019.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40019.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40019.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40019.Location = New System.Drawing.Point(713, 294)
        Me.Reg_40019.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40019.Name = "Reg_40019"
        Me.Reg_40019.ReadOnly = True
        Me.Reg_40019.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40019.TabIndex = 119
        Me.Reg_40019.TabStop = False
        '
        'Reg_40206
        '
        Me.Reg_40206.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40206.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40206.Location = New System.Drawing.Point(17, 539)
        Me.Reg_40206.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40206.Name = "Reg_40206"
        Me.Reg_40206.ReadOnly = True
        Me.Reg_40206.Size = New System.Drawing.Size(478, 23)
        Me.Reg_40206.TabIndex = 126
        Me.Reg_40206.TabStop = False
        '
        'Reg_40205
        '
        Me.Reg_40205.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40205.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40205.Location = New System.Drawing.Point(17, 515)
        Me.Reg_40205.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40205.Name = "Reg_40205"
        Me.Reg_40205.ReadOnly = True
        Me.Reg_40205.Size = New System.Drawing.Size(478, 23)
        Me.Reg_40205.TabIndex = 125
        Me.Reg_40205.TabStop = False
        '
        'Reg_40204
        '
        Me.Reg_40204.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40204.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40204.Location = New System.Drawing.Point(17, 491)
        Me.Reg_40204.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40204.Name = "Reg_40204"
        Me.Reg_40204.ReadOnly = True
        Me.Reg_40204.Size = New System.Drawing.Size(478, 23)
        Me.Reg_40204.TabIndex = 124
        Me.Reg_40204.TabStop = False
        '
        'Reg_40203
        '
        Me.Reg_40203.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40203.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40203.Location = New System.Drawing.Point(17, 467)
        Me.Reg_40203.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40203.Name = "Reg_40203"
        Me.Reg_40203.ReadOnly = True
        Me.Reg_40203.Size = New System.Drawing.Size(478, 23)
        Me.Reg_40203.TabIndex = 123
        Me.Reg_40203.TabStop = False
        '
        'Reg_40202
        '
        Me.Reg_40202.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40202.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40202.Location = New System.Drawing.Point(17, 443)
        Me.Reg_40202.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40202.Name = "Reg_40202"
        Me.Reg_40202.ReadOnly = True
        Me.Reg_40202.Size = New System.Drawing.Size(478, 23)
        Me.Reg_40202.TabIndex = 122
        Me.Reg_40202.TabStop = False
        '
        'Reg_40201
        '
        Me.Reg_40201.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40201.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40201.Location = New System.Drawing.Point(17, 419)
        Me.Reg_40201.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40201.Name = "Reg_40201"
        Me.Reg_40201.ReadOnly = True
        Me.Reg_40201.Size = New System.Drawing.Size(478, 23)
        Me.Reg_40201.TabIndex = 121
        Me.Reg_40201.TabStop = False
        '
        'Reg_40206N
        '
        Me.Reg_40206N.Location = New System.Drawing.Point(499, 539)
        Me.Reg_40206N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40206N.Name = "Reg_40206N"
        Me.Reg_40206N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40206N.TabIndex = 21
        Me.Reg_40206N.TabStop = False
        '
        'Reg_40205N
        '
        Me.Reg_40205N.Location = New System.Drawing.Point(499, 515)
        Me.Reg_40205N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40205N.Name = "Reg_40205N"
        Me.Reg_40205N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40205N.TabIndex = 20
        Me.Reg_40205N.TabStop = False
        '
        'Reg_40204N
        '
        Me.Reg_40204N.Location = New System.Drawing.Point(499, 491)
        Me.Reg_40204N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40204N.Name = "Reg_40204N"
        Me.Reg_40204N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40204N.TabIndex = 19
        Me.Reg_40204N.TabStop = False
        '
        'Reg_40203N
        '
        Me.Reg_40203N.Location = New System.Drawing.Point(499, 467)
        Me.Reg_40203N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40203N.Name = "Reg_40203N"
        Me.Reg_40203N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40203N.TabIndex = 18
        Me.Reg_40203N.TabStop = False
        '
        'Reg_40202N
        '
        Me.Reg_40202N.Location = New System.Drawing.Point(499, 443)
        Me.Reg_40202N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40202N.Name = "Reg_40202N"
        Me.Reg_40202N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40202N.TabIndex = 17
        Me.Reg_40202N.TabStop = False
        '
        'Reg_40201N
        '
        Me.Reg_40201N.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40201N.Location = New System.Drawing.Point(499, 419)
        Me.Reg_40201N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40201N.Name = "Reg_40201N"
        Me.Reg_40201N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40201N.TabIndex = 16
        Me.Reg_40201N.TabStop = False
        '
        'Reg_40020N
        '
        Me.Reg_40020N.Location = New System.Drawing.Point(1139, 318)
        Me.Reg_40020N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40020N.Name = "Reg_40020N"
        Me.Reg_40020N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40020N.TabIndex = 15
        Me.Reg_40020N.TabStop = False
        '
        'Reg_40019N
        '
        Me.Reg_40019N.Location = New System.Drawing.Point(1139, 294)
        Me.Reg_40019N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40019N.Name = "Reg_40019N"
        Me.Reg_40019N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40019N.TabIndex = 14
        Me.Reg_40019N.TabStop = False
        '
        'Reg_40018N
        '
        Me.Reg_40018N.Location = New System.Drawing.Point(1139, 270)
        Me.Reg_40018N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40018N.Name = "Reg_40018N"
        Me.Reg_40018N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40018N.TabIndex = 13
        Me.Reg_40018N.TabStop = False
        '
        'Reg_40017N
        '
        Me.Reg_40017N.Location = New System.Drawing.Point(1139, 246)
        Me.Reg_40017N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40017N.Name = "Reg_40017N"
        Me.Reg_40017N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40017N.TabIndex = 12
        Me.Reg_40017N.TabStop = False
        '
        'Reg_40016N
        '
        Me.Reg_40016N.Location = New System.Drawing.Point(1139, 222)
        Me.Reg_40016N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40016N.Name = "Reg_40016N"
        Me.Reg_40016N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40016N.TabIndex = 11
        Me.Reg_40016N.TabStop = False
        '
        'Reg_40015N
        '
        Me.Reg_40015N.Location = New System.Drawing.Point(1139, 198)
        Me.Reg_40015N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40015N.Name = "Reg_40015N"
        Me.Reg_40015N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40015N.TabIndex = 10
        Me.Reg_40015N.TabStop = False
        '
        'Reg_40014N
        '
        Me.Reg_40014N.Location = New System.Drawing.Point(1139, 174)
        Me.Reg_40014N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40014N.Name = "Reg_40014N"
        Me.Reg_40014N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40014N.TabIndex = 9
        Me.Reg_40014N.TabStop = False
        '
        'Reg_40013N
        '
        Me.Reg_40013N.Location = New System.Drawing.Point(1139, 150)
        Me.Reg_40013N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40013N.Name = "Reg_40013N"
        Me.Reg_40013N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40013N.TabIndex = 8
        Me.Reg_40013N.TabStop = False
        '
        'Reg_40012N
        '
        Me.Reg_40012N.Location = New System.Drawing.Point(1139, 126)
        Me.Reg_40012N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40012N.Name = "Reg_40012N"
        Me.Reg_40012N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40012N.TabIndex = 7
        Me.Reg_40012N.TabStop = False
        '
        'Reg_40011N
        '
        Me.Reg_40011N.Location = New System.Drawing.Point(1139, 102)
        Me.Reg_40011N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40011N.Name = "Reg_40011N"
        Me.Reg_40011N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40011N.TabIndex = 6
        Me.Reg_40011N.TabStop = False
        '
        'Reg_40010N
        '
        Me.Reg_40010N.Location = New System.Drawing.Point(1139, 78)
        Me.Reg_40010N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40010N.Name = "Reg_40010N"
        Me.Reg_40010N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40010N.TabIndex = 5
        Me.Reg_40010N.TabStop = False
        '
        'Reg_40009N
        '
        Me.Reg_40009N.Location = New System.Drawing.Point(1139, 54)
        Me.Reg_40009N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40009N.Name = "Reg_40009N"
        Me.Reg_40009N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40009N.TabIndex = 4
        Me.Reg_40009N.TabStop = False
        '
        'Reg_40008N
        '
        Me.Reg_40008N.Location = New System.Drawing.Point(1139, 30)
        Me.Reg_40008N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40008N.Name = "Reg_40008N"
        Me.Reg_40008N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40008N.TabIndex = 3
        Me.Reg_40008N.TabStop = False
        '
        'Reg_40007N
        '
        Me.Reg_40007N.Location = New System.Drawing.Point(1139, 6)
        Me.Reg_40007N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40007N.Name = "Reg_40007N"
        Me.Reg_40007N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40007N.TabIndex = 2
        Me.Reg_40007N.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(14, 84)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(217, 15)
        Me.Label5.TabIndex = 84
        Me.Label5.Text = "Input registers (dynamic data)"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(1209, 5)
        Me.Button7.Margin = New System.Windows.Forms.Padding(2)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(24, 24)
        Me.Button7.TabIndex = 208
        Me.Button7.TabStop = False
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(1209, 29)
        Me.Button8.Margin = New System.Windows.Forms.Padding(2)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(24, 24)
        Me.Button8.TabIndex = 207
        Me.Button8.TabStop = False
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(1209, 53)
        Me.Button9.Margin = New System.Windows.Forms.Padding(2)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(24, 24)
        Me.Button9.TabIndex = 206
        Me.Button9.TabStop = False
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(1209, 77)
        Me.Button10.Margin = New System.Windows.Forms.Padding(2)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(24, 24)
        Me.Button10.TabIndex = 211
        Me.Button10.TabStop = False
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(1209, 101)
        Me.Button11.Margin = New System.Windows.Forms.Padding(2)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(24, 24)
        Me.Button11.TabIndex = 210
        Me.Button11.TabStop = False
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(1209, 125)
        Me.Button12.Margin = New System.Windows.Forms.Padding(2)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(24, 24)
        Me.Button12.TabIndex = 209
        Me.Button12.TabStop = False
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(1209, 149)
        Me.Button13.Margin = New System.Windows.Forms.Padding(2)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(24, 24)
        Me.Button13.TabIndex = 214
        Me.Button13.TabStop = False
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(1209, 173)
        Me.Button14.Margin = New System.Windows.Forms.Padding(2)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(24, 24)
        Me.Button14.TabIndex = 213
        Me.Button14.TabStop = False
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(1209, 197)
        Me.Button15.Margin = New System.Windows.Forms.Padding(2)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(24, 24)
        Me.Button15.TabIndex = 212
        Me.Button15.TabStop = False
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(1209, 221)
        Me.Button16.Margin = New System.Windows.Forms.Padding(2)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(24, 24)
        Me.Button16.TabIndex = 217
        Me.Button16.TabStop = False
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(1209, 245)
        Me.Button17.Margin = New System.Windows.Forms.Padding(2)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(24, 24)
        Me.Button17.TabIndex = 216
        Me.Button17.TabStop = False
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(1209, 269)
        Me.Button18.Margin = New System.Windows.Forms.Padding(2)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(24, 24)
        Me.Button18.TabIndex = 215
        Me.Button18.TabStop = False
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(1209, 293)
        Me.Button19.Margin = New System.Windows.Forms.Padding(2)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(24, 24)
        Me.Button19.TabIndex = 220
        Me.Button19.TabStop = False
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(1209, 317)
        Me.Button20.Margin = New System.Windows.Forms.Padding(2)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(24, 24)
        Me.Button20.TabIndex = 219
        Me.Button20.TabStop = False
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button201
        '
        Me.Button201.Location = New System.Drawing.Point(569, 419)
        Me.Button201.Margin = New System.Windows.Forms.Padding(2)
        Me.Button201.Name = "Button201"
        Me.Button201.Size = New System.Drawing.Size(24, 24)
        Me.Button201.TabIndex = 218
        Me.Button201.TabStop = False
        Me.Button201.UseVisualStyleBackColor = True
        '
        'Button202
        '
        Me.Button202.Location = New System.Drawing.Point(569, 443)
        Me.Button202.Margin = New System.Windows.Forms.Padding(2)
        Me.Button202.Name = "Button202"
        Me.Button202.Size = New System.Drawing.Size(24, 24)
        Me.Button202.TabIndex = 223
        Me.Button202.TabStop = False
        Me.Button202.UseVisualStyleBackColor = True
        '
        'Button203
        '
        Me.Button203.Location = New System.Drawing.Point(569, 467)
        Me.Button203.Margin = New System.Windows.Forms.Padding(2)
        Me.Button203.Name = "Button203"
        Me.Button203.Size = New System.Drawing.Size(24, 24)
        Me.Button203.TabIndex = 222
        Me.Button203.TabStop = False
        Me.Button203.UseVisualStyleBackColor = True
        '
        'Button204
        '
        Me.Button204.Location = New System.Drawing.Point(569, 491)
        Me.Button204.Margin = New System.Windows.Forms.Padding(2)
        Me.Button204.Name = "Button204"
        Me.Button204.Size = New System.Drawing.Size(24, 24)
        Me.Button204.TabIndex = 221
        Me.Button204.TabStop = False
        Me.Button204.UseVisualStyleBackColor = True
        '
        'Button205
        '
        Me.Button205.Location = New System.Drawing.Point(569, 515)
        Me.Button205.Margin = New System.Windows.Forms.Padding(2)
        Me.Button205.Name = "Button205"
        Me.Button205.Size = New System.Drawing.Size(24, 24)
        Me.Button205.TabIndex = 224
        Me.Button205.TabStop = False
        Me.Button205.UseVisualStyleBackColor = True
        '
        'Button206
        '
        Me.Button206.Location = New System.Drawing.Point(569, 539)
        Me.Button206.Margin = New System.Windows.Forms.Padding(2)
        Me.Button206.Name = "Button206"
        Me.Button206.Size = New System.Drawing.Size(24, 24)
        Me.Button206.TabIndex = 225
        Me.Button206.TabStop = False
        Me.Button206.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(1209, 341)
        Me.Button21.Margin = New System.Windows.Forms.Padding(2)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(24, 24)
        Me.Button21.TabIndex = 234
        Me.Button21.TabStop = False
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(1209, 365)
        Me.Button22.Margin = New System.Windows.Forms.Padding(2)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(24, 24)
        Me.Button22.TabIndex = 233
        Me.Button22.TabStop = False
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Reg_40022N
        '
        Me.Reg_40022N.Location = New System.Drawing.Point(1139, 366)
        Me.Reg_40022N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40022N.Name = "Reg_40022N"
        Me.Reg_40022N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40022N.TabIndex = 17
        Me.Reg_40022N.TabStop = False
        '
        'Reg_40021N
        '
        Me.Reg_40021N.Location = New System.Drawing.Point(1139, 342)
        Me.Reg_40021N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40021N.Name = "Reg_40021N"
        Me.Reg_40021N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40021N.TabIndex = 16
        Me.Reg_40021N.TabStop = False
        '
        'Reg_40022
        '
        Me.Reg_40022.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40022.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40022.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40022.Location = New System.Drawing.Point(713, 366)
        Me.Reg_40022.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40022.Name = "Reg_40022"
        Me.Reg_40022.ReadOnly = True
        Me.Reg_40022.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40022.TabIndex = 232
        Me.Reg_40022.TabStop = False
        '
        'Reg_40021
        '
        Me.Reg_40021.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40021.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40021.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40021.Location = New System.Drawing.Point(713, 342)
        Me.Reg_40021.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40021.Name = "Reg_40021"
        Me.Reg_40021.ReadOnly = True
        Me.Reg_40021.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40021.TabIndex = 231
        Me.Reg_40021.TabStop = False
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(1209, 389)
        Me.Button23.Margin = New System.Windows.Forms.Padding(2)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(24, 24)
        Me.Button23.TabIndex = 240
        Me.Button23.TabStop = False
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(1209, 413)
        Me.Button24.Margin = New System.Windows.Forms.Padding(2)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(24, 24)
        Me.Button24.TabIndex = 239
        Me.Button24.TabStop = False
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Reg_40024N
        '
        Me.Reg_40024N.Location = New System.Drawing.Point(1139, 414)
        Me.Reg_40024N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40024N.Name = "Reg_40024N"
        Me.Reg_40024N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40024N.TabIndex = 19
        Me.Reg_40024N.TabStop = False
        '
        'Reg_40023N
        '
        Me.Reg_40023N.Location = New System.Drawing.Point(1139, 390)
        Me.Reg_40023N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40023N.Name = "Reg_40023N"
        Me.Reg_40023N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40023N.TabIndex = 18
        Me.Reg_40023N.TabStop = False
        '
        'Reg_40024
        '
        Me.Reg_40024.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40024.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40024.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40024.Location = New System.Drawing.Point(713, 414)
        Me.Reg_40024.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40024.Name = "Reg_40024"
        Me.Reg_40024.ReadOnly = True
        Me.Reg_40024.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40024.TabIndex = 238
        Me.Reg_40024.TabStop = False
        '
        'Reg_40023
        '
        Me.Reg_40023.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40023.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40023.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40023.Location = New System.Drawing.Point(713, 390)
        Me.Reg_40023.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40023.Name = "Reg_40023"
        Me.Reg_40023.ReadOnly = True
        Me.Reg_40023.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40023.TabIndex = 237
        Me.Reg_40023.TabStop = False
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(1209, 437)
        Me.Button25.Margin = New System.Windows.Forms.Padding(2)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(24, 24)
        Me.Button25.TabIndex = 246
        Me.Button25.TabStop = False
        Me.Button25.UseVisualStyleBackColor = True
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(1209, 461)
        Me.Button26.Margin = New System.Windows.Forms.Padding(2)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(24, 24)
        Me.Button26.TabIndex = 245
        Me.Button26.TabStop = False
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Reg_40026N
        '
        Me.Reg_40026N.Location = New System.Drawing.Point(1139, 462)
        Me.Reg_40026N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40026N.Name = "Reg_40026N"
        Me.Reg_40026N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40026N.TabIndex = 21
        Me.Reg_40026N.TabStop = False
        '
        'Reg_40025N
        '
        Me.Reg_40025N.Location = New System.Drawing.Point(1139, 438)
        Me.Reg_40025N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40025N.Name = "Reg_40025N"
        Me.Reg_40025N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40025N.TabIndex = 20
        Me.Reg_40025N.TabStop = False
        '
        'Reg_40026
        '
        Me.Reg_40026.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40026.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40026.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40026.Location = New System.Drawing.Point(713, 462)
        Me.Reg_40026.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40026.Name = "Reg_40026"
        Me.Reg_40026.ReadOnly = True
        Me.Reg_40026.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40026.TabIndex = 244
        Me.Reg_40026.TabStop = False
        '
        'Reg_40025
        '
        Me.Reg_40025.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40025.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40025.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40025.Location = New System.Drawing.Point(713, 438)
        Me.Reg_40025.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40025.Name = "Reg_40025"
        Me.Reg_40025.ReadOnly = True
        Me.Reg_40025.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40025.TabIndex = 243
        Me.Reg_40025.TabStop = False
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(1209, 485)
        Me.Button27.Margin = New System.Windows.Forms.Padding(2)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(24, 24)
        Me.Button27.TabIndex = 252
        Me.Button27.TabStop = False
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(1209, 509)
        Me.Button28.Margin = New System.Windows.Forms.Padding(2)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(24, 24)
        Me.Button28.TabIndex = 251
        Me.Button28.TabStop = False
        Me.Button28.UseVisualStyleBackColor = True
        '
        'Reg_40028N
        '
        Me.Reg_40028N.Location = New System.Drawing.Point(1139, 510)
        Me.Reg_40028N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40028N.Name = "Reg_40028N"
        Me.Reg_40028N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40028N.TabIndex = 23
        Me.Reg_40028N.TabStop = False
        '
        'Reg_40027N
        '
        Me.Reg_40027N.Location = New System.Drawing.Point(1139, 486)
        Me.Reg_40027N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40027N.Name = "Reg_40027N"
        Me.Reg_40027N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40027N.TabIndex = 22
        Me.Reg_40027N.TabStop = False
        '
        'Reg_40028
        '
        Me.Reg_40028.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40028.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40028.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40028.Location = New System.Drawing.Point(713, 510)
        Me.Reg_40028.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40028.Name = "Reg_40028"
        Me.Reg_40028.ReadOnly = True
        Me.Reg_40028.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40028.TabIndex = 250
        Me.Reg_40028.TabStop = False
        '
        'Reg_40027
        '
        Me.Reg_40027.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40027.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40027.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40027.Location = New System.Drawing.Point(713, 486)
        Me.Reg_40027.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40027.Name = "Reg_40027"
        Me.Reg_40027.ReadOnly = True
        Me.Reg_40027.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40027.TabIndex = 249
        Me.Reg_40027.TabStop = False
        '
        'Button29
        '
        Me.Button29.Location = New System.Drawing.Point(1209, 533)
        Me.Button29.Margin = New System.Windows.Forms.Padding(2)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(24, 24)
        Me.Button29.TabIndex = 258
        Me.Button29.TabStop = False
        Me.Button29.UseVisualStyleBackColor = True
        '
        'Button30
        '
        Me.Button30.Location = New System.Drawing.Point(1209, 557)
        Me.Button30.Margin = New System.Windows.Forms.Padding(2)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(24, 24)
        Me.Button30.TabIndex = 257
        Me.Button30.TabStop = False
        Me.Button30.UseVisualStyleBackColor = True
        '
        'Reg_40030N
        '
        Me.Reg_40030N.Location = New System.Drawing.Point(1139, 558)
        Me.Reg_40030N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40030N.Name = "Reg_40030N"
        Me.Reg_40030N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40030N.TabIndex = 25
        Me.Reg_40030N.TabStop = False
        '
        'Reg_40029N
        '
        Me.Reg_40029N.Location = New System.Drawing.Point(1139, 534)
        Me.Reg_40029N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40029N.Name = "Reg_40029N"
        Me.Reg_40029N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40029N.TabIndex = 24
        Me.Reg_40029N.TabStop = False
        '
        'Reg_40030
        '
        Me.Reg_40030.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40030.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40030.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40030.Location = New System.Drawing.Point(713, 558)
        Me.Reg_40030.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40030.Name = "Reg_40030"
        Me.Reg_40030.ReadOnly = True
        Me.Reg_40030.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40030.TabIndex = 256
        Me.Reg_40030.TabStop = False
        '
        'Reg_40029
        '
        Me.Reg_40029.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40029.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40029.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40029.Location = New System.Drawing.Point(713, 534)
        Me.Reg_40029.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40029.Name = "Reg_40029"
        Me.Reg_40029.ReadOnly = True
        Me.Reg_40029.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40029.TabIndex = 255
        Me.Reg_40029.TabStop = False
        '
        'Button31
        '
        Me.Button31.Location = New System.Drawing.Point(1209, 581)
        Me.Button31.Margin = New System.Windows.Forms.Padding(2)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(24, 24)
        Me.Button31.TabIndex = 264
        Me.Button31.TabStop = False
        Me.Button31.UseVisualStyleBackColor = True
        '
        'Button32
        '
        Me.Button32.Location = New System.Drawing.Point(1209, 605)
        Me.Button32.Margin = New System.Windows.Forms.Padding(2)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(24, 24)
        Me.Button32.TabIndex = 263
        Me.Button32.TabStop = False
        Me.Button32.UseVisualStyleBackColor = True
        '
        'Reg_40032N
        '
        Me.Reg_40032N.Location = New System.Drawing.Point(1139, 606)
        Me.Reg_40032N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40032N.Name = "Reg_40032N"
        Me.Reg_40032N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40032N.TabIndex = 27
        Me.Reg_40032N.TabStop = False
        '
        'Reg_40031N
        '
        Me.Reg_40031N.Location = New System.Drawing.Point(1139, 582)
        Me.Reg_40031N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40031N.Name = "Reg_40031N"
        Me.Reg_40031N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40031N.TabIndex = 2
        Me.Reg_40031N.TabStop = False
        '
        'Reg_40032
        '
        Me.Reg_40032.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40032.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40032.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40032.Location = New System.Drawing.Point(713, 606)
        Me.Reg_40032.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40032.Name = "Reg_40032"
        Me.Reg_40032.ReadOnly = True
        Me.Reg_40032.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40032.TabIndex = 262
        Me.Reg_40032.TabStop = False
        '
        'Reg_40031
        '
        Me.Reg_40031.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40031.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40031.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40031.Location = New System.Drawing.Point(713, 582)
        Me.Reg_40031.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40031.Name = "Reg_40031"
        Me.Reg_40031.ReadOnly = True
        Me.Reg_40031.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40031.TabIndex = 261
        Me.Reg_40031.TabStop = False
        '
        'Button33
        '
        Me.Button33.Location = New System.Drawing.Point(1209, 629)
        Me.Button33.Margin = New System.Windows.Forms.Padding(2)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(24, 24)
        Me.Button33.TabIndex = 270
        Me.Button33.TabStop = False
        Me.Button33.UseVisualStyleBackColor = True
        '
        'Button34
        '
        Me.Button34.Location = New System.Drawing.Point(1209, 653)
        Me.Button34.Margin = New System.Windows.Forms.Padding(2)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(24, 24)
        Me.Button34.TabIndex = 269
        Me.Button34.TabStop = False
        Me.Button34.UseVisualStyleBackColor = True
        '
        'Reg_40034N
        '
        Me.Reg_40034N.Location = New System.Drawing.Point(1139, 654)
        Me.Reg_40034N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40034N.Name = "Reg_40034N"
        Me.Reg_40034N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40034N.TabIndex = 29
        Me.Reg_40034N.TabStop = False
        '
        'Reg_40033N
        '
        Me.Reg_40033N.Location = New System.Drawing.Point(1139, 630)
        Me.Reg_40033N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40033N.Name = "Reg_40033N"
        Me.Reg_40033N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40033N.TabIndex = 28
        Me.Reg_40033N.TabStop = False
        '
        'Reg_40034
        '
        Me.Reg_40034.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40034.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40034.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40034.Location = New System.Drawing.Point(713, 654)
        Me.Reg_40034.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40034.Name = "Reg_40034"
        Me.Reg_40034.ReadOnly = True
        Me.Reg_40034.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40034.TabIndex = 268
        Me.Reg_40034.TabStop = False
        '
        'Reg_40033
        '
        Me.Reg_40033.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40033.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40033.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40033.Location = New System.Drawing.Point(713, 630)
        Me.Reg_40033.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40033.Name = "Reg_40033"
        Me.Reg_40033.ReadOnly = True
        Me.Reg_40033.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40033.TabIndex = 267
        Me.Reg_40033.TabStop = False
        '
        'Button35
        '
        Me.Button35.Location = New System.Drawing.Point(1209, 678)
        Me.Button35.Margin = New System.Windows.Forms.Padding(2)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(24, 24)
        Me.Button35.TabIndex = 273
        Me.Button35.TabStop = False
        Me.Button35.UseVisualStyleBackColor = True
        '
        'Reg_40035N
        '
        Me.Reg_40035N.Location = New System.Drawing.Point(1139, 679)
        Me.Reg_40035N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40035N.Name = "Reg_40035N"
        Me.Reg_40035N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40035N.TabIndex = 30
        Me.Reg_40035N.TabStop = False
        '
        'Reg_40035
        '
        Me.Reg_40035.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40035.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40035.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40035.Location = New System.Drawing.Point(713, 679)
        Me.Reg_40035.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40035.Name = "Reg_40035"
        Me.Reg_40035.ReadOnly = True
        Me.Reg_40035.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40035.TabIndex = 272
        Me.Reg_40035.TabStop = False
        '
        'Temperature
        '
        Me.Temperature.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Temperature.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Temperature.Location = New System.Drawing.Point(499, 101)
        Me.Temperature.Margin = New System.Windows.Forms.Padding(2)
        Me.Temperature.Name = "Temperature"
        Me.Temperature.ReadOnly = True
        Me.Temperature.Size = New System.Drawing.Size(66, 26)
        Me.Temperature.TabIndex = 275
        Me.Temperature.TabStop = False
        '
        'CO2
        '
        Me.CO2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CO2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CO2.Location = New System.Drawing.Point(499, 125)
        Me.CO2.Margin = New System.Windows.Forms.Padding(2)
        Me.CO2.Name = "CO2"
        Me.CO2.ReadOnly = True
        Me.CO2.Size = New System.Drawing.Size(66, 26)
        Me.CO2.TabIndex = 276
        Me.CO2.TabStop = False
        '
        'RH
        '
        Me.RH.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.RH.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RH.Location = New System.Drawing.Point(499, 149)
        Me.RH.Margin = New System.Windows.Forms.Padding(2)
        Me.RH.Name = "RH"
        Me.RH.ReadOnly = True
        Me.RH.Size = New System.Drawing.Size(66, 26)
        Me.RH.TabIndex = 277
        Me.RH.TabStop = False
        '
        'Grader
        '
        Me.Grader.CausesValidation = False
        Me.Grader.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grader.Location = New System.Drawing.Point(569, 101)
        Me.Grader.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Grader.Name = "Grader"
        Me.Grader.Size = New System.Drawing.Size(44, 28)
        Me.Grader.TabIndex = 278
        Me.Grader.Text = "°C"
        '
        'CO2_koncentration
        '
        Me.CO2_koncentration.AutoSize = True
        Me.CO2_koncentration.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CO2_koncentration.Location = New System.Drawing.Point(569, 125)
        Me.CO2_koncentration.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.CO2_koncentration.Name = "CO2_koncentration"
        Me.CO2_koncentration.Size = New System.Drawing.Size(67, 18)
        Me.CO2_koncentration.TabIndex = 279
        Me.CO2_koncentration.Text = "ppm CO"
        '
        'Fugtighed
        '
        Me.Fugtighed.AutoSize = True
        Me.Fugtighed.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fugtighed.Location = New System.Drawing.Point(569, 149)
        Me.Fugtighed.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Fugtighed.Name = "Fugtighed"
        Me.Fugtighed.Size = New System.Drawing.Size(44, 18)
        Me.Fugtighed.TabIndex = 280
        Me.Fugtighed.Text = "%RH"
        '
        'Button209
        '
        Me.Button209.Location = New System.Drawing.Point(569, 611)
        Me.Button209.Margin = New System.Windows.Forms.Padding(2)
        Me.Button209.Name = "Button209"
        Me.Button209.Size = New System.Drawing.Size(24, 24)
        Me.Button209.TabIndex = 291
        Me.Button209.TabStop = False
        Me.Button209.UseVisualStyleBackColor = True
        '
        'Button208
        '
        Me.Button208.Location = New System.Drawing.Point(569, 587)
        Me.Button208.Margin = New System.Windows.Forms.Padding(2)
        Me.Button208.Name = "Button208"
        Me.Button208.Size = New System.Drawing.Size(24, 24)
        Me.Button208.TabIndex = 290
        Me.Button208.TabStop = False
        Me.Button208.UseVisualStyleBackColor = True
        '
        'Button207
        '
        Me.Button207.Location = New System.Drawing.Point(569, 563)
        Me.Button207.Margin = New System.Windows.Forms.Padding(2)
        Me.Button207.Name = "Button207"
        Me.Button207.Size = New System.Drawing.Size(24, 24)
        Me.Button207.TabIndex = 289
        Me.Button207.TabStop = False
        Me.Button207.UseVisualStyleBackColor = True
        '
        'Reg_40209N
        '
        Me.Reg_40209N.Location = New System.Drawing.Point(499, 611)
        Me.Reg_40209N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40209N.Name = "Reg_40209N"
        Me.Reg_40209N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40209N.TabIndex = 285
        Me.Reg_40209N.TabStop = False
        '
        'Reg_40208N
        '
        Me.Reg_40208N.Location = New System.Drawing.Point(499, 587)
        Me.Reg_40208N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40208N.Name = "Reg_40208N"
        Me.Reg_40208N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40208N.TabIndex = 284
        Me.Reg_40208N.TabStop = False
        '
        'Reg_40207N
        '
        Me.Reg_40207N.Location = New System.Drawing.Point(499, 563)
        Me.Reg_40207N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40207N.Name = "Reg_40207N"
        Me.Reg_40207N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40207N.TabIndex = 283
        Me.Reg_40207N.TabStop = False
        '
        'Reg_40209
        '
        Me.Reg_40209.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40209.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40209.Location = New System.Drawing.Point(17, 611)
        Me.Reg_40209.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40209.Name = "Reg_40209"
        Me.Reg_40209.ReadOnly = True
        Me.Reg_40209.Size = New System.Drawing.Size(478, 23)
        Me.Reg_40209.TabIndex = 288
        Me.Reg_40209.TabStop = False
        '
        'Reg_40208
        '
        Me.Reg_40208.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40208.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40208.Location = New System.Drawing.Point(17, 587)
        Me.Reg_40208.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40208.Name = "Reg_40208"
        Me.Reg_40208.ReadOnly = True
        Me.Reg_40208.Size = New System.Drawing.Size(478, 23)
        Me.Reg_40208.TabIndex = 287
        Me.Reg_40208.TabStop = False
        '
        'Reg_40207
        '
        Me.Reg_40207.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40207.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40207.Location = New System.Drawing.Point(17, 563)
        Me.Reg_40207.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40207.Name = "Reg_40207"
        Me.Reg_40207.ReadOnly = True
        Me.Reg_40207.Size = New System.Drawing.Size(478, 23)
        Me.Reg_40207.TabIndex = 286
        Me.Reg_40207.TabStop = False
        '
        'FindUnit
        '
        Me.FindUnit.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FindUnit.Location = New System.Drawing.Point(256, 5)
        Me.FindUnit.Margin = New System.Windows.Forms.Padding(2)
        Me.FindUnit.Name = "FindUnit"
        Me.FindUnit.Size = New System.Drawing.Size(120, 20)
        Me.FindUnit.TabIndex = 292
        Me.FindUnit.Text = "Find unit"
        Me.FindUnit.UseVisualStyleBackColor = True
        '
        'Button36
        '
        Me.Button36.Location = New System.Drawing.Point(1209, 702)
        Me.Button36.Margin = New System.Windows.Forms.Padding(2)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(24, 24)
        Me.Button36.TabIndex = 297
        Me.Button36.TabStop = False
        Me.Button36.UseVisualStyleBackColor = True
        '
        'Reg_40036N
        '
        Me.Reg_40036N.Location = New System.Drawing.Point(1139, 703)
        Me.Reg_40036N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40036N.Name = "Reg_40036N"
        Me.Reg_40036N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40036N.TabIndex = 295
        Me.Reg_40036N.TabStop = False
        '
        'Reg_40036
        '
        Me.Reg_40036.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40036.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40036.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40036.Location = New System.Drawing.Point(713, 703)
        Me.Reg_40036.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40036.Name = "Reg_40036"
        Me.Reg_40036.ReadOnly = True
        Me.Reg_40036.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40036.TabIndex = 296
        Me.Reg_40036.TabStop = False
        '
        'RefreshData
        '
        Me.RefreshData.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RefreshData.Location = New System.Drawing.Point(256, 29)
        Me.RefreshData.Margin = New System.Windows.Forms.Padding(2)
        Me.RefreshData.Name = "RefreshData"
        Me.RefreshData.Size = New System.Drawing.Size(120, 20)
        Me.RefreshData.TabIndex = 298
        Me.RefreshData.TabStop = False
        Me.RefreshData.Text = "Refresh data"
        Me.RefreshData.UseVisualStyleBackColor = True
        '
        'OpenFile
        '
        Me.OpenFile.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpenFile.Location = New System.Drawing.Point(406, 29)
        Me.OpenFile.Margin = New System.Windows.Forms.Padding(2)
        Me.OpenFile.Name = "OpenFile"
        Me.OpenFile.Size = New System.Drawing.Size(120, 20)
        Me.OpenFile.TabIndex = 299
        Me.OpenFile.TabStop = False
        Me.OpenFile.Text = "Open file"
        Me.OpenFile.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 401)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(126, 15)
        Me.Label4.TabIndex = 83
        Me.Label4.Text = "Holding registers"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(253, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(217, 15)
        Me.Label1.TabIndex = 301
        Me.Label1.Text = "DorriRia programmer ver. 1.08"
        '
        'UserGuide
        '
        Me.UserGuide.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserGuide.Location = New System.Drawing.Point(256, 53)
        Me.UserGuide.Margin = New System.Windows.Forms.Padding(2)
        Me.UserGuide.Name = "UserGuide"
        Me.UserGuide.Size = New System.Drawing.Size(120, 20)
        Me.UserGuide.TabIndex = 302
        Me.UserGuide.TabStop = False
        Me.UserGuide.Text = "User Guide"
        Me.UserGuide.UseVisualStyleBackColor = True
        '
        'SaveToFile
        '
        Me.SaveToFile.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveToFile.Location = New System.Drawing.Point(406, 5)
        Me.SaveToFile.Margin = New System.Windows.Forms.Padding(2)
        Me.SaveToFile.Name = "SaveToFile"
        Me.SaveToFile.Size = New System.Drawing.Size(120, 20)
        Me.SaveToFile.TabIndex = 303
        Me.SaveToFile.TabStop = False
        Me.SaveToFile.Text = "Save to file"
        Me.SaveToFile.UseVisualStyleBackColor = True
        '
        'Reg_30011
        '
        Me.Reg_30011.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_30011.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_30011.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_30011.Location = New System.Drawing.Point(16, 341)
        Me.Reg_30011.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_30011.Name = "Reg_30011"
        Me.Reg_30011.ReadOnly = True
        Me.Reg_30011.Size = New System.Drawing.Size(478, 23)
        Me.Reg_30011.TabIndex = 304
        Me.Reg_30011.TabStop = False
        '
        'SaveToRegisters
        '
        Me.SaveToRegisters.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveToRegisters.Location = New System.Drawing.Point(406, 53)
        Me.SaveToRegisters.Margin = New System.Windows.Forms.Padding(2)
        Me.SaveToRegisters.Name = "SaveToRegisters"
        Me.SaveToRegisters.Size = New System.Drawing.Size(120, 20)
        Me.SaveToRegisters.TabIndex = 305
        Me.SaveToRegisters.TabStop = False
        Me.SaveToRegisters.Text = "Save to registers"
        Me.SaveToRegisters.UseVisualStyleBackColor = True
        '
        'Progress
        '
        Me.Progress.AutoSize = True
        Me.Progress.ForeColor = System.Drawing.Color.Red
        Me.Progress.Location = New System.Drawing.Point(656, 55)
        Me.Progress.Name = "Progress"
        Me.Progress.Size = New System.Drawing.Size(42, 15)
        Me.Progress.TabIndex = 306
        Me.Progress.Text = "40xxx"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(629, 137)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 15)
        Me.Label2.TabIndex = 307
        Me.Label2.Text = "2"
        '
        'Saving
        '
        Me.Saving.AutoSize = True
        Me.Saving.ForeColor = System.Drawing.Color.Red
        Me.Saving.Location = New System.Drawing.Point(531, 55)
        Me.Saving.Name = "Saving"
        Me.Saving.Size = New System.Drawing.Size(119, 15)
        Me.Saving.TabIndex = 308
        Me.Saving.Text = "Saving register:"
        '
        'PictureBox1
        '
        Me.PictureBox1.ErrorImage = Nothing
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(141, 40)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 300
        Me.PictureBox1.TabStop = False
        '
        'Reg_30012
        '
        Me.Reg_30012.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_30012.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_30012.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_30012.Location = New System.Drawing.Point(16, 365)
        Me.Reg_30012.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_30012.Name = "Reg_30012"
        Me.Reg_30012.ReadOnly = True
        Me.Reg_30012.Size = New System.Drawing.Size(478, 23)
        Me.Reg_30012.TabIndex = 309
        Me.Reg_30012.TabStop = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(569, 682)
        Me.Button3.Margin = New System.Windows.Forms.Padding(2)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(24, 24)
        Me.Button3.TabIndex = 313
        Me.Button3.TabStop = False
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(569, 706)
        Me.Button4.Margin = New System.Windows.Forms.Padding(2)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(24, 24)
        Me.Button4.TabIndex = 312
        Me.Button4.TabStop = False
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Reg_40004N
        '
        Me.Reg_40004N.Location = New System.Drawing.Point(499, 707)
        Me.Reg_40004N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40004N.Name = "Reg_40004N"
        Me.Reg_40004N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40004N.TabIndex = 311
        Me.Reg_40004N.TabStop = False
        '
        'Reg_40003N
        '
        Me.Reg_40003N.Location = New System.Drawing.Point(499, 683)
        Me.Reg_40003N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40003N.Name = "Reg_40003N"
        Me.Reg_40003N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40003N.TabIndex = 310
        Me.Reg_40003N.TabStop = False
        '
        'Reg_40038
        '
        Me.Reg_40038.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40038.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40038.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40038.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Reg_40038.Location = New System.Drawing.Point(713, 751)
        Me.Reg_40038.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40038.Name = "Reg_40038"
        Me.Reg_40038.ReadOnly = True
        Me.Reg_40038.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40038.TabIndex = 106
        Me.Reg_40038.TabStop = False
        '
        'Reg_40038N
        '
        Me.Reg_40038N.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40038N.Location = New System.Drawing.Point(1139, 751)
        Me.Reg_40038N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40038N.Name = "Reg_40038N"
        Me.Reg_40038N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40038N.TabIndex = 1
        Me.Reg_40038N.TabStop = False
        '
        'Button38
        '
        Me.Button38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button38.Location = New System.Drawing.Point(1209, 750)
        Me.Button38.Margin = New System.Windows.Forms.Padding(2)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(24, 24)
        Me.Button38.TabIndex = 205
        Me.Button38.TabStop = False
        Me.Button38.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button6.Location = New System.Drawing.Point(569, 753)
        Me.Button6.Margin = New System.Windows.Forms.Padding(2)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(24, 24)
        Me.Button6.TabIndex = 316
        Me.Button6.TabStop = False
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Reg_40006N
        '
        Me.Reg_40006N.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40006N.Location = New System.Drawing.Point(499, 754)
        Me.Reg_40006N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40006N.Name = "Reg_40006N"
        Me.Reg_40006N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40006N.TabIndex = 314
        Me.Reg_40006N.TabStop = False
        '
        'Reg_40006
        '
        Me.Reg_40006.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40006.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40006.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40006.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Reg_40006.Location = New System.Drawing.Point(16, 754)
        Me.Reg_40006.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40006.Name = "Reg_40006"
        Me.Reg_40006.ReadOnly = True
        Me.Reg_40006.Size = New System.Drawing.Size(478, 23)
        Me.Reg_40006.TabIndex = 315
        Me.Reg_40006.TabStop = False
        '
        'Button37
        '
        Me.Button37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button37.Location = New System.Drawing.Point(1209, 726)
        Me.Button37.Margin = New System.Windows.Forms.Padding(2)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(24, 24)
        Me.Button37.TabIndex = 319
        Me.Button37.TabStop = False
        Me.Button37.UseVisualStyleBackColor = True
        '
        'Reg_40037N
        '
        Me.Reg_40037N.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40037N.Location = New System.Drawing.Point(1139, 727)
        Me.Reg_40037N.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40037N.Name = "Reg_40037N"
        Me.Reg_40037N.Size = New System.Drawing.Size(66, 23)
        Me.Reg_40037N.TabIndex = 317
        Me.Reg_40037N.TabStop = False
        '
        'Reg_40037
        '
        Me.Reg_40037.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Reg_40037.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Reg_40037.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reg_40037.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Reg_40037.Location = New System.Drawing.Point(713, 727)
        Me.Reg_40037.Margin = New System.Windows.Forms.Padding(2)
        Me.Reg_40037.Name = "Reg_40037"
        Me.Reg_40037.ReadOnly = True
        Me.Reg_40037.Size = New System.Drawing.Size(422, 23)
        Me.Reg_40037.TabIndex = 318
        Me.Reg_40037.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMargin = New System.Drawing.Size(0, 100)
        Me.ClientSize = New System.Drawing.Size(1473, 753)
        Me.Controls.Add(Me.Button37)
        Me.Controls.Add(Me.Reg_40037N)
        Me.Controls.Add(Me.Reg_40037)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Reg_40006N)
        Me.Controls.Add(Me.Reg_40006)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Reg_40004N)
        Me.Controls.Add(Me.Reg_40003N)
        Me.Controls.Add(Me.Reg_30012)
        Me.Controls.Add(Me.Saving)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Progress)
        Me.Controls.Add(Me.SaveToRegisters)
        Me.Controls.Add(Me.Reg_30011)
        Me.Controls.Add(Me.SaveToFile)
        Me.Controls.Add(Me.UserGuide)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.OpenFile)
        Me.Controls.Add(Me.RefreshData)
        Me.Controls.Add(Me.Button36)
        Me.Controls.Add(Me.Reg_40036N)
        Me.Controls.Add(Me.Reg_40036)
        Me.Controls.Add(Me.FindUnit)
        Me.Controls.Add(Me.Button209)
        Me.Controls.Add(Me.Button208)
        Me.Controls.Add(Me.Button207)
        Me.Controls.Add(Me.Reg_40209N)
        Me.Controls.Add(Me.Reg_40208N)
        Me.Controls.Add(Me.Reg_40207N)
        Me.Controls.Add(Me.Reg_40209)
        Me.Controls.Add(Me.Reg_40208)
        Me.Controls.Add(Me.Reg_40207)
        Me.Controls.Add(Me.Fugtighed)
        Me.Controls.Add(Me.CO2_koncentration)
        Me.Controls.Add(Me.Grader)
        Me.Controls.Add(Me.RH)
        Me.Controls.Add(Me.CO2)
        Me.Controls.Add(Me.Temperature)
        Me.Controls.Add(Me.Button35)
        Me.Controls.Add(Me.Reg_40035N)
        Me.Controls.Add(Me.Reg_40035)
        Me.Controls.Add(Me.Button33)
        Me.Controls.Add(Me.Button34)
        Me.Controls.Add(Me.Reg_40034N)
        Me.Controls.Add(Me.Reg_40033N)
        Me.Controls.Add(Me.Reg_40034)
        Me.Controls.Add(Me.Reg_40033)
        Me.Controls.Add(Me.Button31)
        Me.Controls.Add(Me.Button32)
        Me.Controls.Add(Me.Reg_40032N)
        Me.Controls.Add(Me.Reg_40031N)
        Me.Controls.Add(Me.Reg_40032)
        Me.Controls.Add(Me.Reg_40031)
        Me.Controls.Add(Me.Button29)
        Me.Controls.Add(Me.Button30)
        Me.Controls.Add(Me.Reg_40030N)
        Me.Controls.Add(Me.Reg_40029N)
        Me.Controls.Add(Me.Reg_40030)
        Me.Controls.Add(Me.Reg_40029)
        Me.Controls.Add(Me.Button27)
        Me.Controls.Add(Me.Button28)
        Me.Controls.Add(Me.Reg_40028N)
        Me.Controls.Add(Me.Reg_40027N)
        Me.Controls.Add(Me.Reg_40028)
        Me.Controls.Add(Me.Reg_40027)
        Me.Controls.Add(Me.Button25)
        Me.Controls.Add(Me.Button26)
        Me.Controls.Add(Me.Reg_40026N)
        Me.Controls.Add(Me.Reg_40025N)
        Me.Controls.Add(Me.Reg_40026)
        Me.Controls.Add(Me.Reg_40025)
        Me.Controls.Add(Me.Button23)
        Me.Controls.Add(Me.Button24)
        Me.Controls.Add(Me.Reg_40024N)
        Me.Controls.Add(Me.Reg_40023N)
        Me.Controls.Add(Me.Reg_40024)
        Me.Controls.Add(Me.Reg_40023)
        Me.Controls.Add(Me.Button21)
        Me.Controls.Add(Me.Button22)
        Me.Controls.Add(Me.Reg_40022N)
        Me.Controls.Add(Me.Reg_40021N)
        Me.Controls.Add(Me.Reg_40022)
        Me.Controls.Add(Me.Reg_40021)
        Me.Controls.Add(Me.Button206)
        Me.Controls.Add(Me.Button205)
        Me.Controls.Add(Me.Button202)
        Me.Controls.Add(Me.Button203)
        Me.Controls.Add(Me.Button204)
        Me.Controls.Add(Me.Button19)
        Me.Controls.Add(Me.Button20)
        Me.Controls.Add(Me.Button201)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button38)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Reg_40206N)
        Me.Controls.Add(Me.Reg_40205N)
        Me.Controls.Add(Me.Reg_40204N)
        Me.Controls.Add(Me.Reg_40203N)
        Me.Controls.Add(Me.Reg_40202N)
        Me.Controls.Add(Me.Reg_40201N)
        Me.Controls.Add(Me.Reg_40020N)
        Me.Controls.Add(Me.Reg_40019N)
        Me.Controls.Add(Me.Reg_40018N)
        Me.Controls.Add(Me.Reg_40017N)
        Me.Controls.Add(Me.Reg_40016N)
        Me.Controls.Add(Me.Reg_40015N)
        Me.Controls.Add(Me.Reg_40014N)
        Me.Controls.Add(Me.Reg_40013N)
        Me.Controls.Add(Me.Reg_40012N)
        Me.Controls.Add(Me.Reg_40011N)
        Me.Controls.Add(Me.Reg_40010N)
        Me.Controls.Add(Me.Reg_40009N)
        Me.Controls.Add(Me.Reg_40008N)
        Me.Controls.Add(Me.Reg_40007N)
        Me.Controls.Add(Me.Reg_40038N)
        Me.Controls.Add(Me.Reg_40206)
        Me.Controls.Add(Me.Reg_40205)
        Me.Controls.Add(Me.Reg_40204)
        Me.Controls.Add(Me.Reg_40203)
        Me.Controls.Add(Me.Reg_40202)
        Me.Controls.Add(Me.Reg_40201)
        Me.Controls.Add(Me.Reg_40020)
        Me.Controls.Add(Me.Reg_40019)
        Me.Controls.Add(Me.Reg_40018)
        Me.Controls.Add(Me.Reg_40017)
        Me.Controls.Add(Me.Reg_40016)
        Me.Controls.Add(Me.Reg_40015)
        Me.Controls.Add(Me.Reg_40014)
        Me.Controls.Add(Me.Reg_40013)
        Me.Controls.Add(Me.Reg_40012)
        Me.Controls.Add(Me.Reg_40011)
        Me.Controls.Add(Me.Reg_40010)
        Me.Controls.Add(Me.Reg_40009)
        Me.Controls.Add(Me.Reg_40008)
        Me.Controls.Add(Me.Reg_40007)
        Me.Controls.Add(Me.Reg_40038)
        Me.Controls.Add(Me.Reg_40005)
        Me.Controls.Add(Me.Reg_40004)
        Me.Controls.Add(Me.Reg_40003)
        Me.Controls.Add(Me.Reg_40002)
        Me.Controls.Add(Me.Reg_40001)
        Me.Controls.Add(Me.Reg_30010)
        Me.Controls.Add(Me.Reg_30009)
        Me.Controls.Add(Me.Reg_30008)
        Me.Controls.Add(Me.Reg_30007)
        Me.Controls.Add(Me.Reg_30006)
        Me.Controls.Add(Me.Reg_30005)
        Me.Controls.Add(Me.Reg_30004)
        Me.Controls.Add(Me.Reg_30003)
        Me.Controls.Add(Me.Reg_30002)
        Me.Controls.Add(Me.Reg_30001)
        Me.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Form1"
        Me.Text = "DorriRia programming tool"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
