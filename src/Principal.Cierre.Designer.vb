Partial Class Principal
    Inherits System.Windows.Forms.Form

    Friend WithEvents FechaHastaCheques As System.Windows.Forms.DateTimePicker
    Friend WithEvents FechaDesdeCheques As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label160 As System.Windows.Forms.Label
    Friend WithEvents Label159 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents FechaCierre_Hasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents FechaCierre_Desde As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label244 As System.Windows.Forms.Label
    Friend WithEvents Label162 As System.Windows.Forms.Label
    Friend WithEvents BotonCierre As System.Windows.Forms.Button
    Friend WithEvents DateTimePicker8 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker5 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Button99 As System.Windows.Forms.Button
    Friend WithEvents TabPage18 As System.Windows.Forms.TabPage
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox44 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    Friend WithEvents Label316 As System.Windows.Forms.Label
    Friend WithEvents Button97 As System.Windows.Forms.Button
    Friend WithEvents DataGridView4 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents Panel95 As System.Windows.Forms.Panel
    Friend WithEvents Panel92 As System.Windows.Forms.Panel
    Friend WithEvents TextBox65 As System.Windows.Forms.TextBox
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents TextBox64 As System.Windows.Forms.TextBox
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents TabPage79 As System.Windows.Forms.TabPage
    Friend WithEvents DateTimePicker13 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents DataGridView11 As System.Windows.Forms.DataGridView
    Friend WithEvents Label237 As System.Windows.Forms.Label
    Friend WithEvents Button194 As System.Windows.Forms.Button
    Friend WithEvents Label177 As System.Windows.Forms.Label
End Class
