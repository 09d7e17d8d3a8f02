Partial Class frm_Input_TEXT_Touch
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance144 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance147 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance148 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance149 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance150 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance151 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance152 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance153 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance154 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance155 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance156 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance157 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance158 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance159 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance160 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance161 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance162 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance163 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance164 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance165 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance166 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance167 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance168 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance169 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance170 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance171 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance172 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance173 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance174 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance175 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance176 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance177 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance178 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance179 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance180 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance181 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance182 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance183 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance184 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance185 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance186 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance187 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance188 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance189 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance190 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance191 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance192 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance193 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance194 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance195 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance196 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance197 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance198 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance199 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance200 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance201 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance202 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance203 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance204 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance205 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance206 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance207 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance208 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance209 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance210 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance211 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance212 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance213 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance214 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance215 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance216 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance217 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance218 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance219 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance220 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance221 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance222 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance223 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance224 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance225 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance226 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance227 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance228 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance229 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance230 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance231 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance232 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance233 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance234 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance235 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance236 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance237 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance238 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance239 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance240 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance241 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance242 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance243 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance244 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance245 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance246 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance247 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance248 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance249 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance250 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance251 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance252 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance253 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Input_TEXT_Touch))
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.btn_key_TWOPOINTS = New Infragistics.Win.Misc.UltraButton()
        Me.text_keyboard = New System.Windows.Forms.TextBox()
        Me.btn_key_RIGHT = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_BACKSPACE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_LIMITER = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_POINT = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_MINUS = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_ENTER = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_X = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_CH = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_Y = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_C = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_V = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_B = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_L = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_CHH = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_ZH = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_LEFT = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_MIN = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_N = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_M = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_SPACE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_0 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_QUESTION = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_PLUS = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_DEL = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_K = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_S = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_D = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_F = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_G = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_H = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_J = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_DH = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_SH = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_CAPSLOCK = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_A = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_W = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_E = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_R = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_T = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_Z = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_U = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_I = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_O = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_P = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_Q = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_1 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_2 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_3 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_4 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_5 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_6 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_7 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_8 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_9 = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_Excl = New Infragistics.Win.Misc.UltraButton()
        Me.btn_text_clear = New Infragistics.Win.Misc.UltraButton()
        Me.btn_OK = New Infragistics.Win.Misc.UltraButton()
        Me.btn_cancel = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.btn_key_monkey = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_slash = New Infragistics.Win.Misc.UltraButton()
        Me.btn_key_backslash = New Infragistics.Win.Misc.UltraButton()
        Me.SuspendLayout()
        '
        'btn_key_TWOPOINTS
        '
        Me.btn_key_TWOPOINTS.AcceptsFocus = False
        Appearance131.BackColor = System.Drawing.Color.PowderBlue
        Appearance131.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance131.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance131.FontData.BoldAsString = "True"
        Appearance131.ForeColor = System.Drawing.Color.Black
        Me.btn_key_TWOPOINTS.Appearance = Appearance131
        Me.btn_key_TWOPOINTS.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_TWOPOINTS.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_TWOPOINTS.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_TWOPOINTS.Location = New System.Drawing.Point(869, 286)
        Me.btn_key_TWOPOINTS.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_TWOPOINTS.Name = "btn_key_TWOPOINTS"
        Appearance143.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_TWOPOINTS.PressedAppearance = Appearance143
        Me.btn_key_TWOPOINTS.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_TWOPOINTS.TabIndex = 56
        Me.btn_key_TWOPOINTS.Text = ":"
        Me.btn_key_TWOPOINTS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'text_keyboard
        '
        Me.text_keyboard.BackColor = System.Drawing.Color.White
        Me.text_keyboard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.text_keyboard.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.text_keyboard.ForeColor = System.Drawing.Color.Black
        Me.text_keyboard.Location = New System.Drawing.Point(5, 37)
        Me.text_keyboard.Margin = New System.Windows.Forms.Padding(5)
        Me.text_keyboard.Multiline = True
        Me.text_keyboard.Name = "text_keyboard"
        Me.text_keyboard.Size = New System.Drawing.Size(836, 53)
        Me.text_keyboard.TabIndex = 1
        Me.text_keyboard.Text = "Sample text goes here, sample text goes here, Sample text goes here, sample text" & _
            " goes here, Sample text goes here, sample text goes here, Sample text goes here," & _
            " sample text goes here"
        '
        'btn_key_RIGHT
        '
        Me.btn_key_RIGHT.AcceptsFocus = False
        Appearance144.BackColor = System.Drawing.Color.PowderBlue
        Appearance144.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance144.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance144.FontData.BoldAsString = "True"
        Appearance144.ForeColor = System.Drawing.Color.Black
        Appearance144.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.btn_key_RIGHT.Appearance = Appearance144
        Me.btn_key_RIGHT.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_RIGHT.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_RIGHT.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_RIGHT.Location = New System.Drawing.Point(625, 349)
        Me.btn_key_RIGHT.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_RIGHT.Name = "btn_key_RIGHT"
        Appearance145.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_RIGHT.PressedAppearance = Appearance145
        Me.btn_key_RIGHT.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_RIGHT.TabIndex = 61
        Me.btn_key_RIGHT.Text = "->"
        Me.btn_key_RIGHT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_BACKSPACE
        '
        Me.btn_key_BACKSPACE.AcceptsFocus = False
        Appearance146.BackColor = System.Drawing.Color.PowderBlue
        Appearance146.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance146.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance146.FontData.BoldAsString = "True"
        Appearance146.ForeColor = System.Drawing.Color.Black
        Appearance146.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.btn_key_BACKSPACE.Appearance = Appearance146
        Me.btn_key_BACKSPACE.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_BACKSPACE.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_BACKSPACE.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_BACKSPACE.Location = New System.Drawing.Point(833, 97)
        Me.btn_key_BACKSPACE.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_BACKSPACE.Name = "btn_key_BACKSPACE"
        Appearance147.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_BACKSPACE.PressedAppearance = Appearance147
        Me.btn_key_BACKSPACE.Size = New System.Drawing.Size(100, 61)
        Me.btn_key_BACKSPACE.TabIndex = 15
        Me.btn_key_BACKSPACE.Text = "<---"
        Me.btn_key_BACKSPACE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_LIMITER
        '
        Me.btn_key_LIMITER.AcceptsFocus = False
        Appearance148.BackColor = System.Drawing.Color.PowderBlue
        Appearance148.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance148.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance148.FontData.BoldAsString = "True"
        Appearance148.ForeColor = System.Drawing.Color.Black
        Me.btn_key_LIMITER.Appearance = Appearance148
        Me.btn_key_LIMITER.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_LIMITER.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_LIMITER.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_LIMITER.Location = New System.Drawing.Point(5, 349)
        Me.btn_key_LIMITER.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_LIMITER.Name = "btn_key_LIMITER"
        Appearance149.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_LIMITER.PressedAppearance = Appearance149
        Me.btn_key_LIMITER.Size = New System.Drawing.Size(100, 61)
        Me.btn_key_LIMITER.TabIndex = 57
        Me.btn_key_LIMITER.Text = ","
        Me.btn_key_LIMITER.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_POINT
        '
        Me.btn_key_POINT.AcceptsFocus = False
        Appearance150.BackColor = System.Drawing.Color.PowderBlue
        Appearance150.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance150.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance150.FontData.BoldAsString = "True"
        Appearance150.ForeColor = System.Drawing.Color.Black
        Me.btn_key_POINT.Appearance = Appearance150
        Me.btn_key_POINT.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_POINT.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_POINT.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_POINT.Location = New System.Drawing.Point(107, 349)
        Me.btn_key_POINT.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_POINT.Name = "btn_key_POINT"
        Appearance151.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_POINT.PressedAppearance = Appearance151
        Me.btn_key_POINT.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_POINT.TabIndex = 58
        Me.btn_key_POINT.Text = "."
        Me.btn_key_POINT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_MINUS
        '
        Me.btn_key_MINUS.AcceptsFocus = False
        Appearance152.BackColor = System.Drawing.Color.PowderBlue
        Appearance152.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance152.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance152.FontData.BoldAsString = "True"
        Appearance152.ForeColor = System.Drawing.Color.Black
        Me.btn_key_MINUS.Appearance = Appearance152
        Me.btn_key_MINUS.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_MINUS.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_MINUS.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_MINUS.Location = New System.Drawing.Point(767, 223)
        Me.btn_key_MINUS.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_MINUS.Name = "btn_key_MINUS"
        Appearance153.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_MINUS.PressedAppearance = Appearance153
        Me.btn_key_MINUS.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_MINUS.TabIndex = 41
        Me.btn_key_MINUS.Text = "-"
        Me.btn_key_MINUS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_ENTER
        '
        Me.btn_key_ENTER.AcceptsFocus = False
        Appearance154.BackColor = System.Drawing.Color.PowderBlue
        Appearance154.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance154.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance154.FontData.BoldAsString = "True"
        Appearance154.ForeColor = System.Drawing.Color.Black
        Me.btn_key_ENTER.Appearance = Appearance154
        Me.btn_key_ENTER.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_ENTER.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_ENTER.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_ENTER.Location = New System.Drawing.Point(833, 223)
        Me.btn_key_ENTER.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_ENTER.Name = "btn_key_ENTER"
        Appearance155.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_ENTER.PressedAppearance = Appearance155
        Me.btn_key_ENTER.Size = New System.Drawing.Size(100, 61)
        Me.btn_key_ENTER.TabIndex = 42
        Me.btn_key_ENTER.Text = "ENTER"
        Me.btn_key_ENTER.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_X
        '
        Me.btn_key_X.AcceptsFocus = False
        Appearance156.BackColor = System.Drawing.Color.PowderBlue
        Appearance156.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance156.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance156.FontData.BoldAsString = "True"
        Appearance156.ForeColor = System.Drawing.Color.Black
        Me.btn_key_X.Appearance = Appearance156
        Me.btn_key_X.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_X.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_X.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_X.Location = New System.Drawing.Point(209, 286)
        Me.btn_key_X.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_X.Name = "btn_key_X"
        Appearance157.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_X.PressedAppearance = Appearance157
        Me.btn_key_X.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_X.TabIndex = 46
        Me.btn_key_X.Text = "X"
        Me.btn_key_X.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_CH
        '
        Me.btn_key_CH.AcceptsFocus = False
        Appearance158.BackColor = System.Drawing.Color.PowderBlue
        Appearance158.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance158.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance158.FontData.BoldAsString = "True"
        Appearance158.ForeColor = System.Drawing.Color.Black
        Me.btn_key_CH.Appearance = Appearance158
        Me.btn_key_CH.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_CH.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_CH.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_CH.Location = New System.Drawing.Point(701, 223)
        Me.btn_key_CH.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_CH.Name = "btn_key_CH"
        Appearance159.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_CH.PressedAppearance = Appearance159
        Me.btn_key_CH.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_CH.TabIndex = 40
        Me.btn_key_CH.Text = "Ć"
        Me.btn_key_CH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_Y
        '
        Me.btn_key_Y.AcceptsFocus = False
        Appearance160.BackColor = System.Drawing.Color.PowderBlue
        Appearance160.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance160.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance160.FontData.BoldAsString = "True"
        Appearance160.ForeColor = System.Drawing.Color.Black
        Me.btn_key_Y.Appearance = Appearance160
        Me.btn_key_Y.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_Y.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_Y.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_Y.Location = New System.Drawing.Point(143, 286)
        Me.btn_key_Y.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_Y.Name = "btn_key_Y"
        Appearance161.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_Y.PressedAppearance = Appearance161
        Me.btn_key_Y.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_Y.TabIndex = 45
        Me.btn_key_Y.Text = "Y"
        Me.btn_key_Y.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_C
        '
        Me.btn_key_C.AcceptsFocus = False
        Appearance162.BackColor = System.Drawing.Color.PowderBlue
        Appearance162.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance162.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance162.FontData.BoldAsString = "True"
        Appearance162.ForeColor = System.Drawing.Color.Black
        Me.btn_key_C.Appearance = Appearance162
        Me.btn_key_C.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_C.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_C.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_C.Location = New System.Drawing.Point(275, 286)
        Me.btn_key_C.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_C.Name = "btn_key_C"
        Appearance163.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_C.PressedAppearance = Appearance163
        Me.btn_key_C.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_C.TabIndex = 47
        Me.btn_key_C.Text = "C"
        Me.btn_key_C.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_V
        '
        Me.btn_key_V.AcceptsFocus = False
        Appearance164.BackColor = System.Drawing.Color.PowderBlue
        Appearance164.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance164.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance164.FontData.BoldAsString = "True"
        Appearance164.ForeColor = System.Drawing.Color.Black
        Me.btn_key_V.Appearance = Appearance164
        Me.btn_key_V.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_V.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_V.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_V.Location = New System.Drawing.Point(341, 286)
        Me.btn_key_V.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_V.Name = "btn_key_V"
        Appearance165.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_V.PressedAppearance = Appearance165
        Me.btn_key_V.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_V.TabIndex = 48
        Me.btn_key_V.Text = "V"
        Me.btn_key_V.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_B
        '
        Me.btn_key_B.AcceptsFocus = False
        Appearance166.BackColor = System.Drawing.Color.PowderBlue
        Appearance166.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance166.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance166.FontData.BoldAsString = "True"
        Appearance166.ForeColor = System.Drawing.Color.Black
        Me.btn_key_B.Appearance = Appearance166
        Me.btn_key_B.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_B.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_B.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_B.Location = New System.Drawing.Point(407, 286)
        Me.btn_key_B.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_B.Name = "btn_key_B"
        Appearance167.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_B.PressedAppearance = Appearance167
        Me.btn_key_B.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_B.TabIndex = 49
        Me.btn_key_B.Text = "B"
        Me.btn_key_B.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_L
        '
        Me.btn_key_L.AcceptsFocus = False
        Appearance168.BackColor = System.Drawing.Color.PowderBlue
        Appearance168.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance168.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance168.FontData.BoldAsString = "True"
        Appearance168.ForeColor = System.Drawing.Color.Black
        Me.btn_key_L.Appearance = Appearance168
        Me.btn_key_L.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_L.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_L.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_L.Location = New System.Drawing.Point(635, 223)
        Me.btn_key_L.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_L.Name = "btn_key_L"
        Appearance169.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_L.PressedAppearance = Appearance169
        Me.btn_key_L.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_L.TabIndex = 39
        Me.btn_key_L.Text = "L"
        Me.btn_key_L.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_CHH
        '
        Me.btn_key_CHH.AcceptsFocus = False
        Appearance170.BackColor = System.Drawing.Color.PowderBlue
        Appearance170.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance170.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance170.FontData.BoldAsString = "True"
        Appearance170.ForeColor = System.Drawing.Color.Black
        Me.btn_key_CHH.Appearance = Appearance170
        Me.btn_key_CHH.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_CHH.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_CHH.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_CHH.Location = New System.Drawing.Point(737, 160)
        Me.btn_key_CHH.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_CHH.Name = "btn_key_CHH"
        Appearance171.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_CHH.PressedAppearance = Appearance171
        Me.btn_key_CHH.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_CHH.TabIndex = 27
        Me.btn_key_CHH.Text = "Č"
        Me.btn_key_CHH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_ZH
        '
        Me.btn_key_ZH.AcceptsFocus = False
        Appearance172.BackColor = System.Drawing.Color.PowderBlue
        Appearance172.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance172.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance172.FontData.BoldAsString = "True"
        Appearance172.ForeColor = System.Drawing.Color.Black
        Me.btn_key_ZH.Appearance = Appearance172
        Me.btn_key_ZH.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_ZH.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_ZH.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_ZH.Location = New System.Drawing.Point(737, 286)
        Me.btn_key_ZH.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_ZH.Name = "btn_key_ZH"
        Appearance173.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_ZH.PressedAppearance = Appearance173
        Me.btn_key_ZH.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_ZH.TabIndex = 54
        Me.btn_key_ZH.Text = "Ž"
        Me.btn_key_ZH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_LEFT
        '
        Me.btn_key_LEFT.AcceptsFocus = False
        Appearance174.BackColor = System.Drawing.Color.PowderBlue
        Appearance174.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance174.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance174.FontData.BoldAsString = "True"
        Appearance174.ForeColor = System.Drawing.Color.Black
        Appearance174.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.btn_key_LEFT.Appearance = Appearance174
        Me.btn_key_LEFT.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_LEFT.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_LEFT.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_LEFT.Location = New System.Drawing.Point(173, 349)
        Me.btn_key_LEFT.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_LEFT.Name = "btn_key_LEFT"
        Appearance175.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_LEFT.PressedAppearance = Appearance175
        Me.btn_key_LEFT.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_LEFT.TabIndex = 59
        Me.btn_key_LEFT.Text = "<-"
        Me.btn_key_LEFT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_MIN
        '
        Me.btn_key_MIN.AcceptsFocus = False
        Appearance176.BackColor = System.Drawing.Color.PowderBlue
        Appearance176.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance176.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance176.FontData.BoldAsString = "True"
        Appearance176.ForeColor = System.Drawing.Color.Black
        Me.btn_key_MIN.Appearance = Appearance176
        Me.btn_key_MIN.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_MIN.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_MIN.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_MIN.Location = New System.Drawing.Point(5, 286)
        Me.btn_key_MIN.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_MIN.Name = "btn_key_MIN"
        Appearance177.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_MIN.PressedAppearance = Appearance177
        Me.btn_key_MIN.Size = New System.Drawing.Size(70, 61)
        Me.btn_key_MIN.TabIndex = 43
        Me.btn_key_MIN.Tag = ""
        Me.btn_key_MIN.Text = "'"
        Me.btn_key_MIN.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_N
        '
        Me.btn_key_N.AcceptsFocus = False
        Appearance178.BackColor = System.Drawing.Color.PowderBlue
        Appearance178.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance178.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance178.FontData.BoldAsString = "True"
        Appearance178.ForeColor = System.Drawing.Color.Black
        Me.btn_key_N.Appearance = Appearance178
        Me.btn_key_N.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_N.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_N.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_N.Location = New System.Drawing.Point(473, 286)
        Me.btn_key_N.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_N.Name = "btn_key_N"
        Appearance179.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_N.PressedAppearance = Appearance179
        Me.btn_key_N.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_N.TabIndex = 50
        Me.btn_key_N.Text = "N"
        Me.btn_key_N.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_M
        '
        Me.btn_key_M.AcceptsFocus = False
        Appearance180.BackColor = System.Drawing.Color.PowderBlue
        Appearance180.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance180.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance180.FontData.BoldAsString = "True"
        Appearance180.ForeColor = System.Drawing.Color.Black
        Me.btn_key_M.Appearance = Appearance180
        Me.btn_key_M.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_M.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_M.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_M.Location = New System.Drawing.Point(539, 286)
        Me.btn_key_M.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_M.Name = "btn_key_M"
        Appearance181.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_M.PressedAppearance = Appearance181
        Me.btn_key_M.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_M.TabIndex = 51
        Me.btn_key_M.Text = "M"
        Me.btn_key_M.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_SPACE
        '
        Me.btn_key_SPACE.AcceptsFocus = False
        Appearance182.BackColor = System.Drawing.Color.PowderBlue
        Appearance182.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance182.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance182.FontData.BoldAsString = "True"
        Appearance182.ForeColor = System.Drawing.Color.Black
        Me.btn_key_SPACE.Appearance = Appearance182
        Me.btn_key_SPACE.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_SPACE.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_SPACE.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_SPACE.Location = New System.Drawing.Point(239, 349)
        Me.btn_key_SPACE.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_SPACE.Name = "btn_key_SPACE"
        Appearance183.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_SPACE.PressedAppearance = Appearance183
        Me.btn_key_SPACE.Size = New System.Drawing.Size(384, 61)
        Me.btn_key_SPACE.TabIndex = 60
        Me.btn_key_SPACE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_0
        '
        Me.btn_key_0.AcceptsFocus = False
        Appearance184.BackColor = System.Drawing.Color.PowderBlue
        Appearance184.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance184.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance184.FontData.BoldAsString = "True"
        Appearance184.ForeColor = System.Drawing.Color.Black
        Me.btn_key_0.Appearance = Appearance184
        Me.btn_key_0.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_0.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_0.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_0.Location = New System.Drawing.Point(701, 97)
        Me.btn_key_0.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_0.Name = "btn_key_0"
        Appearance185.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_0.PressedAppearance = Appearance185
        Me.btn_key_0.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_0.TabIndex = 13
        Me.btn_key_0.Text = "0"
        Me.btn_key_0.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_QUESTION
        '
        Me.btn_key_QUESTION.AcceptsFocus = False
        Appearance186.BackColor = System.Drawing.Color.PowderBlue
        Appearance186.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance186.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance186.FontData.BoldAsString = "True"
        Appearance186.ForeColor = System.Drawing.Color.Black
        Me.btn_key_QUESTION.Appearance = Appearance186
        Me.btn_key_QUESTION.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_QUESTION.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_QUESTION.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_QUESTION.Location = New System.Drawing.Point(5, 160)
        Me.btn_key_QUESTION.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_QUESTION.Name = "btn_key_QUESTION"
        Appearance187.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_QUESTION.PressedAppearance = Appearance187
        Me.btn_key_QUESTION.Size = New System.Drawing.Size(70, 61)
        Me.btn_key_QUESTION.TabIndex = 16
        Me.btn_key_QUESTION.Text = "?"
        Me.btn_key_QUESTION.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_PLUS
        '
        Me.btn_key_PLUS.AcceptsFocus = False
        Appearance188.BackColor = System.Drawing.Color.PowderBlue
        Appearance188.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance188.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance188.FontData.BoldAsString = "True"
        Appearance188.ForeColor = System.Drawing.Color.Black
        Me.btn_key_PLUS.Appearance = Appearance188
        Me.btn_key_PLUS.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_PLUS.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_PLUS.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_PLUS.Location = New System.Drawing.Point(803, 286)
        Me.btn_key_PLUS.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_PLUS.Name = "btn_key_PLUS"
        Appearance189.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_PLUS.PressedAppearance = Appearance189
        Me.btn_key_PLUS.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_PLUS.TabIndex = 55
        Me.btn_key_PLUS.Text = "+"
        Me.btn_key_PLUS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_DEL
        '
        Me.btn_key_DEL.AcceptsFocus = False
        Appearance190.BackColor = System.Drawing.Color.PowderBlue
        Appearance190.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance190.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance190.FontData.BoldAsString = "True"
        Appearance190.ForeColor = System.Drawing.Color.Black
        Me.btn_key_DEL.Appearance = Appearance190
        Me.btn_key_DEL.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_DEL.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_DEL.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_DEL.Location = New System.Drawing.Point(869, 160)
        Me.btn_key_DEL.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_DEL.Name = "btn_key_DEL"
        Appearance191.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_DEL.PressedAppearance = Appearance191
        Me.btn_key_DEL.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_DEL.TabIndex = 29
        Me.btn_key_DEL.Text = "DEL"
        Me.btn_key_DEL.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_K
        '
        Me.btn_key_K.AcceptsFocus = False
        Appearance192.BackColor = System.Drawing.Color.PowderBlue
        Appearance192.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance192.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance192.FontData.BoldAsString = "True"
        Appearance192.ForeColor = System.Drawing.Color.Black
        Me.btn_key_K.Appearance = Appearance192
        Me.btn_key_K.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_K.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_K.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_K.Location = New System.Drawing.Point(569, 223)
        Me.btn_key_K.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_K.Name = "btn_key_K"
        Appearance193.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_K.PressedAppearance = Appearance193
        Me.btn_key_K.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_K.TabIndex = 38
        Me.btn_key_K.Text = "K"
        Me.btn_key_K.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_S
        '
        Me.btn_key_S.AcceptsFocus = False
        Appearance194.BackColor = System.Drawing.Color.PowderBlue
        Appearance194.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance194.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance194.FontData.BoldAsString = "True"
        Appearance194.ForeColor = System.Drawing.Color.Black
        Me.btn_key_S.Appearance = Appearance194
        Me.btn_key_S.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_S.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_S.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_S.Location = New System.Drawing.Point(173, 223)
        Me.btn_key_S.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_S.Name = "btn_key_S"
        Appearance195.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_S.PressedAppearance = Appearance195
        Me.btn_key_S.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_S.TabIndex = 32
        Me.btn_key_S.Text = "S"
        Me.btn_key_S.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_D
        '
        Me.btn_key_D.AcceptsFocus = False
        Appearance196.BackColor = System.Drawing.Color.PowderBlue
        Appearance196.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance196.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance196.FontData.BoldAsString = "True"
        Appearance196.ForeColor = System.Drawing.Color.Black
        Me.btn_key_D.Appearance = Appearance196
        Me.btn_key_D.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_D.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_D.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_D.Location = New System.Drawing.Point(239, 223)
        Me.btn_key_D.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_D.Name = "btn_key_D"
        Appearance197.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_D.PressedAppearance = Appearance197
        Me.btn_key_D.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_D.TabIndex = 33
        Me.btn_key_D.Text = "D"
        Me.btn_key_D.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_F
        '
        Me.btn_key_F.AcceptsFocus = False
        Appearance198.BackColor = System.Drawing.Color.PowderBlue
        Appearance198.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance198.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance198.FontData.BoldAsString = "True"
        Appearance198.ForeColor = System.Drawing.Color.Black
        Me.btn_key_F.Appearance = Appearance198
        Me.btn_key_F.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_F.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_F.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_F.Location = New System.Drawing.Point(305, 223)
        Me.btn_key_F.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_F.Name = "btn_key_F"
        Appearance199.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_F.PressedAppearance = Appearance199
        Me.btn_key_F.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_F.TabIndex = 34
        Me.btn_key_F.Text = "F"
        Me.btn_key_F.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_G
        '
        Me.btn_key_G.AcceptsFocus = False
        Appearance200.BackColor = System.Drawing.Color.PowderBlue
        Appearance200.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance200.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance200.FontData.BoldAsString = "True"
        Appearance200.ForeColor = System.Drawing.Color.Black
        Me.btn_key_G.Appearance = Appearance200
        Me.btn_key_G.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_G.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_G.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_G.Location = New System.Drawing.Point(371, 223)
        Me.btn_key_G.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_G.Name = "btn_key_G"
        Appearance201.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_G.PressedAppearance = Appearance201
        Me.btn_key_G.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_G.TabIndex = 35
        Me.btn_key_G.Text = "G"
        Me.btn_key_G.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_H
        '
        Me.btn_key_H.AcceptsFocus = False
        Appearance202.BackColor = System.Drawing.Color.PowderBlue
        Appearance202.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance202.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance202.FontData.BoldAsString = "True"
        Appearance202.ForeColor = System.Drawing.Color.Black
        Me.btn_key_H.Appearance = Appearance202
        Me.btn_key_H.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_H.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_H.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_H.Location = New System.Drawing.Point(437, 223)
        Me.btn_key_H.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_H.Name = "btn_key_H"
        Appearance203.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_H.PressedAppearance = Appearance203
        Me.btn_key_H.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_H.TabIndex = 36
        Me.btn_key_H.Text = "H"
        Me.btn_key_H.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_J
        '
        Me.btn_key_J.AcceptsFocus = False
        Appearance204.BackColor = System.Drawing.Color.PowderBlue
        Appearance204.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance204.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance204.FontData.BoldAsString = "True"
        Appearance204.ForeColor = System.Drawing.Color.Black
        Me.btn_key_J.Appearance = Appearance204
        Me.btn_key_J.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_J.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_J.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_J.Location = New System.Drawing.Point(503, 223)
        Me.btn_key_J.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_J.Name = "btn_key_J"
        Appearance205.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_J.PressedAppearance = Appearance205
        Me.btn_key_J.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_J.TabIndex = 37
        Me.btn_key_J.Text = "J"
        Me.btn_key_J.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_DH
        '
        Me.btn_key_DH.AcceptsFocus = False
        Appearance206.BackColor = System.Drawing.Color.PowderBlue
        Appearance206.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance206.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance206.FontData.BoldAsString = "True"
        Appearance206.ForeColor = System.Drawing.Color.Black
        Me.btn_key_DH.Appearance = Appearance206
        Me.btn_key_DH.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_DH.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_DH.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_DH.Location = New System.Drawing.Point(671, 286)
        Me.btn_key_DH.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_DH.Name = "btn_key_DH"
        Appearance207.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_DH.PressedAppearance = Appearance207
        Me.btn_key_DH.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_DH.TabIndex = 53
        Me.btn_key_DH.Text = "Đ"
        Me.btn_key_DH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_SH
        '
        Me.btn_key_SH.AcceptsFocus = False
        Appearance208.BackColor = System.Drawing.Color.PowderBlue
        Appearance208.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance208.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance208.FontData.BoldAsString = "True"
        Appearance208.ForeColor = System.Drawing.Color.Black
        Me.btn_key_SH.Appearance = Appearance208
        Me.btn_key_SH.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_SH.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_SH.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_SH.Location = New System.Drawing.Point(605, 286)
        Me.btn_key_SH.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_SH.Name = "btn_key_SH"
        Appearance209.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_SH.PressedAppearance = Appearance209
        Me.btn_key_SH.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_SH.TabIndex = 52
        Me.btn_key_SH.Text = "Š"
        Me.btn_key_SH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_CAPSLOCK
        '
        Me.btn_key_CAPSLOCK.AcceptsFocus = False
        Appearance210.BackColor = System.Drawing.Color.PowderBlue
        Appearance210.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance210.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance210.FontData.BoldAsString = "True"
        Appearance210.ForeColor = System.Drawing.Color.SeaGreen
        Appearance210.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance210.TextHAlignAsString = "Center"
        Me.btn_key_CAPSLOCK.Appearance = Appearance210
        Me.btn_key_CAPSLOCK.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_CAPSLOCK.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_CAPSLOCK.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_CAPSLOCK.Location = New System.Drawing.Point(5, 223)
        Me.btn_key_CAPSLOCK.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_CAPSLOCK.Name = "btn_key_CAPSLOCK"
        Appearance211.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_CAPSLOCK.PressedAppearance = Appearance211
        Me.btn_key_CAPSLOCK.Size = New System.Drawing.Size(100, 61)
        Me.btn_key_CAPSLOCK.TabIndex = 30
        Me.btn_key_CAPSLOCK.Text = "CAPS LOCK ON"
        Me.btn_key_CAPSLOCK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_A
        '
        Me.btn_key_A.AcceptsFocus = False
        Appearance212.BackColor = System.Drawing.Color.PowderBlue
        Appearance212.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance212.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance212.FontData.BoldAsString = "True"
        Appearance212.ForeColor = System.Drawing.Color.Black
        Me.btn_key_A.Appearance = Appearance212
        Me.btn_key_A.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_A.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_A.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_A.Location = New System.Drawing.Point(107, 223)
        Me.btn_key_A.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_A.Name = "btn_key_A"
        Appearance213.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_A.PressedAppearance = Appearance213
        Me.btn_key_A.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_A.TabIndex = 31
        Me.btn_key_A.Text = "A"
        Me.btn_key_A.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_W
        '
        Me.btn_key_W.AcceptsFocus = False
        Appearance214.BackColor = System.Drawing.Color.PowderBlue
        Appearance214.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance214.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance214.FontData.BoldAsString = "True"
        Appearance214.ForeColor = System.Drawing.Color.Black
        Me.btn_key_W.Appearance = Appearance214
        Me.btn_key_W.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_W.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_W.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_W.Location = New System.Drawing.Point(143, 160)
        Me.btn_key_W.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_W.Name = "btn_key_W"
        Appearance215.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_W.PressedAppearance = Appearance215
        Me.btn_key_W.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_W.TabIndex = 18
        Me.btn_key_W.Text = "W"
        Me.btn_key_W.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_E
        '
        Me.btn_key_E.AcceptsFocus = False
        Appearance216.BackColor = System.Drawing.Color.PowderBlue
        Appearance216.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance216.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance216.FontData.BoldAsString = "True"
        Appearance216.ForeColor = System.Drawing.Color.Black
        Me.btn_key_E.Appearance = Appearance216
        Me.btn_key_E.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_E.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_E.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_E.Location = New System.Drawing.Point(209, 160)
        Me.btn_key_E.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_E.Name = "btn_key_E"
        Appearance217.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_E.PressedAppearance = Appearance217
        Me.btn_key_E.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_E.TabIndex = 19
        Me.btn_key_E.Text = "E"
        Me.btn_key_E.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_R
        '
        Me.btn_key_R.AcceptsFocus = False
        Appearance218.BackColor = System.Drawing.Color.PowderBlue
        Appearance218.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance218.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance218.FontData.BoldAsString = "True"
        Appearance218.ForeColor = System.Drawing.Color.Black
        Me.btn_key_R.Appearance = Appearance218
        Me.btn_key_R.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_R.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_R.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_R.Location = New System.Drawing.Point(275, 160)
        Me.btn_key_R.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_R.Name = "btn_key_R"
        Appearance219.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_R.PressedAppearance = Appearance219
        Me.btn_key_R.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_R.TabIndex = 20
        Me.btn_key_R.Text = "R"
        Me.btn_key_R.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_T
        '
        Me.btn_key_T.AcceptsFocus = False
        Appearance220.BackColor = System.Drawing.Color.PowderBlue
        Appearance220.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance220.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance220.FontData.BoldAsString = "True"
        Appearance220.ForeColor = System.Drawing.Color.Black
        Me.btn_key_T.Appearance = Appearance220
        Me.btn_key_T.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_T.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_T.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_T.Location = New System.Drawing.Point(341, 160)
        Me.btn_key_T.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_T.Name = "btn_key_T"
        Appearance221.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_T.PressedAppearance = Appearance221
        Me.btn_key_T.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_T.TabIndex = 21
        Me.btn_key_T.Text = "T"
        Me.btn_key_T.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_Z
        '
        Me.btn_key_Z.AcceptsFocus = False
        Appearance222.BackColor = System.Drawing.Color.PowderBlue
        Appearance222.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance222.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance222.FontData.BoldAsString = "True"
        Appearance222.ForeColor = System.Drawing.Color.Black
        Me.btn_key_Z.Appearance = Appearance222
        Me.btn_key_Z.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_Z.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_Z.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_Z.Location = New System.Drawing.Point(407, 160)
        Me.btn_key_Z.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_Z.Name = "btn_key_Z"
        Appearance223.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_Z.PressedAppearance = Appearance223
        Me.btn_key_Z.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_Z.TabIndex = 22
        Me.btn_key_Z.Text = "Z"
        Me.btn_key_Z.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_U
        '
        Me.btn_key_U.AcceptsFocus = False
        Appearance224.BackColor = System.Drawing.Color.PowderBlue
        Appearance224.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance224.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance224.FontData.BoldAsString = "True"
        Appearance224.ForeColor = System.Drawing.Color.Black
        Me.btn_key_U.Appearance = Appearance224
        Me.btn_key_U.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_U.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_U.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_U.Location = New System.Drawing.Point(473, 160)
        Me.btn_key_U.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_U.Name = "btn_key_U"
        Appearance225.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_U.PressedAppearance = Appearance225
        Me.btn_key_U.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_U.TabIndex = 23
        Me.btn_key_U.Text = "U"
        Me.btn_key_U.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_I
        '
        Me.btn_key_I.AcceptsFocus = False
        Appearance226.BackColor = System.Drawing.Color.PowderBlue
        Appearance226.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance226.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance226.FontData.BoldAsString = "True"
        Appearance226.ForeColor = System.Drawing.Color.Black
        Me.btn_key_I.Appearance = Appearance226
        Me.btn_key_I.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_I.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_I.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_I.Location = New System.Drawing.Point(539, 160)
        Me.btn_key_I.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_I.Name = "btn_key_I"
        Appearance227.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_I.PressedAppearance = Appearance227
        Me.btn_key_I.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_I.TabIndex = 24
        Me.btn_key_I.Text = "I"
        Me.btn_key_I.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_O
        '
        Me.btn_key_O.AcceptsFocus = False
        Appearance228.BackColor = System.Drawing.Color.PowderBlue
        Appearance228.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance228.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance228.FontData.BoldAsString = "True"
        Appearance228.ForeColor = System.Drawing.Color.Black
        Me.btn_key_O.Appearance = Appearance228
        Me.btn_key_O.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_O.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_O.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_O.Location = New System.Drawing.Point(605, 160)
        Me.btn_key_O.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_O.Name = "btn_key_O"
        Appearance229.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_O.PressedAppearance = Appearance229
        Me.btn_key_O.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_O.TabIndex = 25
        Me.btn_key_O.Text = "O"
        Me.btn_key_O.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_P
        '
        Me.btn_key_P.AcceptsFocus = False
        Appearance230.BackColor = System.Drawing.Color.PowderBlue
        Appearance230.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance230.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance230.FontData.BoldAsString = "True"
        Appearance230.ForeColor = System.Drawing.Color.Black
        Me.btn_key_P.Appearance = Appearance230
        Me.btn_key_P.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_P.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_P.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_P.Location = New System.Drawing.Point(671, 160)
        Me.btn_key_P.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_P.Name = "btn_key_P"
        Appearance231.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_P.PressedAppearance = Appearance231
        Me.btn_key_P.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_P.TabIndex = 26
        Me.btn_key_P.Text = "P"
        Me.btn_key_P.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_Q
        '
        Me.btn_key_Q.AcceptsFocus = False
        Appearance232.BackColor = System.Drawing.Color.PowderBlue
        Appearance232.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance232.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance232.FontData.BoldAsString = "True"
        Appearance232.ForeColor = System.Drawing.Color.Black
        Me.btn_key_Q.Appearance = Appearance232
        Me.btn_key_Q.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_Q.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_Q.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_Q.Location = New System.Drawing.Point(77, 160)
        Me.btn_key_Q.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_Q.Name = "btn_key_Q"
        Appearance233.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_Q.PressedAppearance = Appearance233
        Me.btn_key_Q.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_Q.TabIndex = 17
        Me.btn_key_Q.Text = "Q"
        Me.btn_key_Q.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_1
        '
        Me.btn_key_1.AcceptsFocus = False
        Appearance234.BackColor = System.Drawing.Color.PowderBlue
        Appearance234.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance234.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance234.FontData.BoldAsString = "True"
        Appearance234.ForeColor = System.Drawing.Color.Black
        Me.btn_key_1.Appearance = Appearance234
        Me.btn_key_1.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_1.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_1.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_1.Location = New System.Drawing.Point(107, 97)
        Me.btn_key_1.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_1.Name = "btn_key_1"
        Appearance235.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_1.PressedAppearance = Appearance235
        Me.btn_key_1.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_1.TabIndex = 4
        Me.btn_key_1.Text = "1"
        Me.btn_key_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_2
        '
        Me.btn_key_2.AcceptsFocus = False
        Appearance236.BackColor = System.Drawing.Color.PowderBlue
        Appearance236.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance236.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance236.FontData.BoldAsString = "True"
        Appearance236.ForeColor = System.Drawing.Color.Black
        Me.btn_key_2.Appearance = Appearance236
        Me.btn_key_2.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_2.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_2.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_2.Location = New System.Drawing.Point(173, 97)
        Me.btn_key_2.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_2.Name = "btn_key_2"
        Appearance237.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_2.PressedAppearance = Appearance237
        Me.btn_key_2.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_2.TabIndex = 5
        Me.btn_key_2.Text = "2"
        Me.btn_key_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_3
        '
        Me.btn_key_3.AcceptsFocus = False
        Appearance238.BackColor = System.Drawing.Color.PowderBlue
        Appearance238.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance238.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance238.FontData.BoldAsString = "True"
        Appearance238.ForeColor = System.Drawing.Color.Black
        Me.btn_key_3.Appearance = Appearance238
        Me.btn_key_3.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_3.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_3.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_3.Location = New System.Drawing.Point(239, 97)
        Me.btn_key_3.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_3.Name = "btn_key_3"
        Appearance239.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_3.PressedAppearance = Appearance239
        Me.btn_key_3.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_3.TabIndex = 6
        Me.btn_key_3.Text = "3"
        Me.btn_key_3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_4
        '
        Me.btn_key_4.AcceptsFocus = False
        Appearance240.BackColor = System.Drawing.Color.PowderBlue
        Appearance240.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance240.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance240.FontData.BoldAsString = "True"
        Appearance240.ForeColor = System.Drawing.Color.Black
        Me.btn_key_4.Appearance = Appearance240
        Me.btn_key_4.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_4.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_4.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_4.Location = New System.Drawing.Point(305, 97)
        Me.btn_key_4.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_4.Name = "btn_key_4"
        Appearance241.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_4.PressedAppearance = Appearance241
        Me.btn_key_4.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_4.TabIndex = 7
        Me.btn_key_4.Text = "4"
        Me.btn_key_4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_5
        '
        Me.btn_key_5.AcceptsFocus = False
        Appearance242.BackColor = System.Drawing.Color.PowderBlue
        Appearance242.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance242.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance242.FontData.BoldAsString = "True"
        Appearance242.ForeColor = System.Drawing.Color.Black
        Me.btn_key_5.Appearance = Appearance242
        Me.btn_key_5.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_5.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_5.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_5.Location = New System.Drawing.Point(371, 97)
        Me.btn_key_5.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_5.Name = "btn_key_5"
        Appearance243.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_5.PressedAppearance = Appearance243
        Me.btn_key_5.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_5.TabIndex = 8
        Me.btn_key_5.Text = "5"
        Me.btn_key_5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_6
        '
        Me.btn_key_6.AcceptsFocus = False
        Appearance244.BackColor = System.Drawing.Color.PowderBlue
        Appearance244.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance244.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance244.FontData.BoldAsString = "True"
        Appearance244.ForeColor = System.Drawing.Color.Black
        Me.btn_key_6.Appearance = Appearance244
        Me.btn_key_6.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_6.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_6.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_6.Location = New System.Drawing.Point(437, 97)
        Me.btn_key_6.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_6.Name = "btn_key_6"
        Appearance245.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_6.PressedAppearance = Appearance245
        Me.btn_key_6.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_6.TabIndex = 9
        Me.btn_key_6.Text = "6"
        Me.btn_key_6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_7
        '
        Me.btn_key_7.AcceptsFocus = False
        Appearance246.BackColor = System.Drawing.Color.PowderBlue
        Appearance246.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance246.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance246.FontData.BoldAsString = "True"
        Appearance246.ForeColor = System.Drawing.Color.Black
        Me.btn_key_7.Appearance = Appearance246
        Me.btn_key_7.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_7.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_7.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_7.Location = New System.Drawing.Point(503, 97)
        Me.btn_key_7.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_7.Name = "btn_key_7"
        Appearance247.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_7.PressedAppearance = Appearance247
        Me.btn_key_7.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_7.TabIndex = 10
        Me.btn_key_7.Text = "7"
        Me.btn_key_7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_8
        '
        Me.btn_key_8.AcceptsFocus = False
        Appearance248.BackColor = System.Drawing.Color.PowderBlue
        Appearance248.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance248.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance248.FontData.BoldAsString = "True"
        Appearance248.ForeColor = System.Drawing.Color.Black
        Me.btn_key_8.Appearance = Appearance248
        Me.btn_key_8.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_8.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_8.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_8.Location = New System.Drawing.Point(569, 97)
        Me.btn_key_8.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_8.Name = "btn_key_8"
        Appearance249.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_8.PressedAppearance = Appearance249
        Me.btn_key_8.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_8.TabIndex = 11
        Me.btn_key_8.Text = "8"
        Me.btn_key_8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_9
        '
        Me.btn_key_9.AcceptsFocus = False
        Appearance250.BackColor = System.Drawing.Color.PowderBlue
        Appearance250.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance250.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance250.FontData.BoldAsString = "True"
        Appearance250.ForeColor = System.Drawing.Color.Black
        Me.btn_key_9.Appearance = Appearance250
        Me.btn_key_9.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_9.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_9.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_9.Location = New System.Drawing.Point(635, 97)
        Me.btn_key_9.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_9.Name = "btn_key_9"
        Appearance251.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_9.PressedAppearance = Appearance251
        Me.btn_key_9.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_9.TabIndex = 12
        Me.btn_key_9.Text = "9"
        Me.btn_key_9.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_Excl
        '
        Me.btn_key_Excl.AcceptsFocus = False
        Appearance252.BackColor = System.Drawing.Color.PowderBlue
        Appearance252.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance252.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance252.FontData.BoldAsString = "True"
        Appearance252.ForeColor = System.Drawing.Color.Black
        Me.btn_key_Excl.Appearance = Appearance252
        Me.btn_key_Excl.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_Excl.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_Excl.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_Excl.Location = New System.Drawing.Point(77, 286)
        Me.btn_key_Excl.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_Excl.Name = "btn_key_Excl"
        Appearance253.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_Excl.PressedAppearance = Appearance253
        Me.btn_key_Excl.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_Excl.TabIndex = 44
        Me.btn_key_Excl.Text = "!"
        Me.btn_key_Excl.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_text_clear
        '
        Me.btn_text_clear.AcceptsFocus = False
        Appearance113.BackColor = System.Drawing.Color.SteelBlue
        Appearance113.BackColor2 = System.Drawing.Color.Black
        Appearance113.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance113.FontData.BoldAsString = "True"
        Appearance113.ForeColor = System.Drawing.Color.Black
        Appearance113.Image = CType(resources.GetObject("Appearance113.Image"), Object)
        Appearance113.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance113.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_text_clear.Appearance = Appearance113
        Me.btn_text_clear.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_text_clear.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_text_clear.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_text_clear.Location = New System.Drawing.Point(848, 37)
        Me.btn_text_clear.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_text_clear.Name = "btn_text_clear"
        Appearance114.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_text_clear.PressedAppearance = Appearance114
        Me.btn_text_clear.Size = New System.Drawing.Size(84, 53)
        Me.btn_text_clear.TabIndex = 2
        Me.btn_text_clear.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_OK
        '
        Me.btn_OK.AcceptsFocus = False
        Appearance115.BackColor = System.Drawing.Color.SteelBlue
        Appearance115.BackColor2 = System.Drawing.Color.Black
        Appearance115.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance115.FontData.BoldAsString = "True"
        Appearance115.ForeColor = System.Drawing.Color.White
        Appearance115.Image = CType(resources.GetObject("Appearance115.Image"), Object)
        Appearance115.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance115.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_OK.Appearance = Appearance115
        Me.btn_OK.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_OK.Location = New System.Drawing.Point(691, 349)
        Me.btn_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_OK.Name = "btn_OK"
        Appearance117.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_OK.PressedAppearance = Appearance117
        Me.btn_OK.Size = New System.Drawing.Size(120, 61)
        Me.btn_OK.TabIndex = 62
        Me.btn_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_cancel
        '
        Me.btn_cancel.AcceptsFocus = False
        Appearance118.BackColor = System.Drawing.Color.SteelBlue
        Appearance118.BackColor2 = System.Drawing.Color.Black
        Appearance118.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance118.FontData.BoldAsString = "True"
        Appearance118.ForeColor = System.Drawing.Color.White
        Appearance118.Image = CType(resources.GetObject("Appearance117.Image"), Object)
        Appearance118.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance118.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_cancel.Appearance = Appearance118
        Me.btn_cancel.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_cancel.Location = New System.Drawing.Point(813, 349)
        Me.btn_cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_cancel.Name = "btn_cancel"
        Appearance119.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_cancel.PressedAppearance = Appearance119
        Me.btn_cancel.Size = New System.Drawing.Size(120, 61)
        Me.btn_cancel.TabIndex = 63
        Me.btn_cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_description
        '
        Me.lbl_description.AutoEllipsis = True
        Me.lbl_description.Location = New System.Drawing.Point(6, 3)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(926, 30)
        Me.lbl_description.TabIndex = 0
        Me.lbl_description.Text = "x Description text goes here"
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_key_monkey
        '
        Me.btn_key_monkey.AcceptsFocus = False
        Appearance120.BackColor = System.Drawing.Color.PowderBlue
        Appearance120.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance120.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance120.FontData.BoldAsString = "True"
        Appearance120.ForeColor = System.Drawing.Color.Black
        Me.btn_key_monkey.Appearance = Appearance120
        Me.btn_key_monkey.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_monkey.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_monkey.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_monkey.Location = New System.Drawing.Point(5, 97)
        Me.btn_key_monkey.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_monkey.Name = "btn_key_monkey"
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_monkey.PressedAppearance = Appearance5
        Me.btn_key_monkey.Size = New System.Drawing.Size(100, 61)
        Me.btn_key_monkey.TabIndex = 3
        Me.btn_key_monkey.Text = "@"
        Me.btn_key_monkey.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_slash
        '
        Me.btn_key_slash.AcceptsFocus = False
        Appearance6.BackColor = System.Drawing.Color.PowderBlue
        Appearance6.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.ForeColor = System.Drawing.Color.Black
        Me.btn_key_slash.Appearance = Appearance6
        Me.btn_key_slash.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_slash.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_slash.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_slash.Location = New System.Drawing.Point(767, 97)
        Me.btn_key_slash.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_slash.Name = "btn_key_slash"
        Appearance121.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_slash.PressedAppearance = Appearance121
        Me.btn_key_slash.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_slash.TabIndex = 14
        Me.btn_key_slash.Text = "/"
        Me.btn_key_slash.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_key_backslash
        '
        Me.btn_key_backslash.AcceptsFocus = False
        Appearance7.BackColor = System.Drawing.Color.PowderBlue
        Appearance7.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.Black
        Me.btn_key_backslash.Appearance = Appearance7
        Me.btn_key_backslash.BackColorInternal = System.Drawing.Color.Gray
        Me.btn_key_backslash.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_key_backslash.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_key_backslash.Location = New System.Drawing.Point(803, 160)
        Me.btn_key_backslash.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_key_backslash.Name = "btn_key_backslash"
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_key_backslash.PressedAppearance = Appearance8
        Me.btn_key_backslash.Size = New System.Drawing.Size(64, 61)
        Me.btn_key_backslash.TabIndex = 28
        Me.btn_key_backslash.Text = "\"
        Me.btn_key_backslash.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Input_TEXT_Touch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(937, 415)
        Me.Controls.Add(Me.btn_key_backslash)
        Me.Controls.Add(Me.btn_key_slash)
        Me.Controls.Add(Me.btn_key_BACKSPACE)
        Me.Controls.Add(Me.btn_key_monkey)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.btn_OK)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_text_clear)
        Me.Controls.Add(Me.btn_key_TWOPOINTS)
        Me.Controls.Add(Me.text_keyboard)
        Me.Controls.Add(Me.btn_key_RIGHT)
        Me.Controls.Add(Me.btn_key_LIMITER)
        Me.Controls.Add(Me.btn_key_POINT)
        Me.Controls.Add(Me.btn_key_MINUS)
        Me.Controls.Add(Me.btn_key_ENTER)
        Me.Controls.Add(Me.btn_key_X)
        Me.Controls.Add(Me.btn_key_CH)
        Me.Controls.Add(Me.btn_key_Y)
        Me.Controls.Add(Me.btn_key_C)
        Me.Controls.Add(Me.btn_key_V)
        Me.Controls.Add(Me.btn_key_B)
        Me.Controls.Add(Me.btn_key_L)
        Me.Controls.Add(Me.btn_key_CHH)
        Me.Controls.Add(Me.btn_key_ZH)
        Me.Controls.Add(Me.btn_key_LEFT)
        Me.Controls.Add(Me.btn_key_MIN)
        Me.Controls.Add(Me.btn_key_N)
        Me.Controls.Add(Me.btn_key_M)
        Me.Controls.Add(Me.btn_key_SPACE)
        Me.Controls.Add(Me.btn_key_0)
        Me.Controls.Add(Me.btn_key_QUESTION)
        Me.Controls.Add(Me.btn_key_PLUS)
        Me.Controls.Add(Me.btn_key_DEL)
        Me.Controls.Add(Me.btn_key_K)
        Me.Controls.Add(Me.btn_key_S)
        Me.Controls.Add(Me.btn_key_D)
        Me.Controls.Add(Me.btn_key_F)
        Me.Controls.Add(Me.btn_key_G)
        Me.Controls.Add(Me.btn_key_H)
        Me.Controls.Add(Me.btn_key_J)
        Me.Controls.Add(Me.btn_key_DH)
        Me.Controls.Add(Me.btn_key_SH)
        Me.Controls.Add(Me.btn_key_CAPSLOCK)
        Me.Controls.Add(Me.btn_key_A)
        Me.Controls.Add(Me.btn_key_W)
        Me.Controls.Add(Me.btn_key_E)
        Me.Controls.Add(Me.btn_key_R)
        Me.Controls.Add(Me.btn_key_T)
        Me.Controls.Add(Me.btn_key_Z)
        Me.Controls.Add(Me.btn_key_U)
        Me.Controls.Add(Me.btn_key_I)
        Me.Controls.Add(Me.btn_key_O)
        Me.Controls.Add(Me.btn_key_P)
        Me.Controls.Add(Me.btn_key_Q)
        Me.Controls.Add(Me.btn_key_1)
        Me.Controls.Add(Me.btn_key_2)
        Me.Controls.Add(Me.btn_key_3)
        Me.Controls.Add(Me.btn_key_4)
        Me.Controls.Add(Me.btn_key_5)
        Me.Controls.Add(Me.btn_key_6)
        Me.Controls.Add(Me.btn_key_7)
        Me.Controls.Add(Me.btn_key_8)
        Me.Controls.Add(Me.btn_key_9)
        Me.Controls.Add(Me.btn_key_Excl)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Input_TEXT_Touch"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Input_TEXT_Touch"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
