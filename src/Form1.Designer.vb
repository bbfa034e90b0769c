Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnPlusZehn10 As System.Windows.Forms.Button
    Friend WithEvents btnPlusZehn9 As System.Windows.Forms.Button
    Friend WithEvents btnPlusZehn8 As System.Windows.Forms.Button
    Friend WithEvents btnPlusZehn7 As System.Windows.Forms.Button
    Friend WithEvents btnPlusZehn6 As System.Windows.Forms.Button
    Friend WithEvents btnPlusZehn5 As System.Windows.Forms.Button
    Friend WithEvents btnPlusZehn4 As System.Windows.Forms.Button
    Friend WithEvents btnPlusZehn3 As System.Windows.Forms.Button
    Friend WithEvents btnPlusZehn2 As System.Windows.Forms.Button
    Friend WithEvents btnPlusZehn1 As System.Windows.Forms.Button
    Friend WithEvents btnMinZehn10 As System.Windows.Forms.Button
    Friend WithEvents btnMinZehn9 As System.Windows.Forms.Button
    Friend WithEvents btnMinZehn8 As System.Windows.Forms.Button
    Friend WithEvents btnMinZehn7 As System.Windows.Forms.Button
    Friend WithEvents btnMinZehn6 As System.Windows.Forms.Button
    Friend WithEvents btnMinZehn5 As System.Windows.Forms.Button
    Friend WithEvents btnMinZehn4 As System.Windows.Forms.Button
    Friend WithEvents btnMinZehn3 As System.Windows.Forms.Button
    Friend WithEvents btnMinZehn2 As System.Windows.Forms.Button
    Friend WithEvents btnMinZehn1 As System.Windows.Forms.Button
    Friend WithEvents txtStart10 As System.Windows.Forms.TextBox
    Friend WithEvents txtStart9 As System.Windows.Forms.TextBox
    Friend WithEvents txtStart8 As System.Windows.Forms.TextBox
    Friend WithEvents txtStart7 As System.Windows.Forms.TextBox
    Friend WithEvents txtStart6 As System.Windows.Forms.TextBox
    Friend WithEvents txtStart5 As System.Windows.Forms.TextBox
    Friend WithEvents txtStart4 As System.Windows.Forms.TextBox
    Friend WithEvents txtStart3 As System.Windows.Forms.TextBox
    Friend WithEvents txtStart2 As System.Windows.Forms.TextBox
    Friend WithEvents txtStart1 As System.Windows.Forms.TextBox
    Friend WithEvents NudVentil1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtOeffzeit1 As System.Windows.Forms.TextBox
    Friend WithEvents txtOeffzeit2 As System.Windows.Forms.TextBox
    Friend WithEvents txtOeffzeit3 As System.Windows.Forms.TextBox
    Friend WithEvents txtOeffzeit4 As System.Windows.Forms.TextBox
    Friend WithEvents txtOeffzeit5 As System.Windows.Forms.TextBox
    Friend WithEvents txtOeffzeit6 As System.Windows.Forms.TextBox
    Friend WithEvents txtOeffzeit7 As System.Windows.Forms.TextBox
    Friend WithEvents txtOeffzeit8 As System.Windows.Forms.TextBox
    Friend WithEvents txtOeffzeit9 As System.Windows.Forms.TextBox
End Class
