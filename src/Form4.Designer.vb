<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Settings_Close_Button As Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Chart_Title_Textbox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox_Savejpeg As System.Windows.Forms.CheckBox
    Friend WithEvents Checkbox_ChartTopMost As System.Windows.Forms.CheckBox
    Friend WithEvents SaveFileDialog_Graph As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Button_Save_Jpeg_Dialog As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Graph4_Rain As System.Windows.Forms.CheckBox
    Friend WithEvents Graph4_Dew As System.Windows.Forms.CheckBox
    Friend WithEvents Graph4_Wind As System.Windows.Forms.CheckBox
    Friend WithEvents Graph4_Humidity As System.Windows.Forms.CheckBox
    Friend WithEvents Graph4_Ambient As System.Windows.Forms.CheckBox
    Friend WithEvents GraphTitle4 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents MinMaxButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents YAxisAutoscale1 As System.Windows.Forms.RadioButton
    Friend WithEvents GraphTitle1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GraphTitle2 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GraphTitle3 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents YaxisTitle4 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Graph4_Maximum As System.Windows.Forms.TextBox
    Friend WithEvents Graph4_Minimum As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents MinMaxButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents YaxisAutoscale4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents YAxisTitle1 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Graph1_Maximum As System.Windows.Forms.TextBox
    Friend WithEvents Graph1_Minimum As System.Windows.Forms.TextBox
    Friend WithEvents YAxisTitle2 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Graph2_Maximum As System.Windows.Forms.TextBox
    Friend WithEvents Graph2_Minimum As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents MinMaxButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents YAxisAutoscale2 As System.Windows.Forms.RadioButton
    Friend WithEvents YaxisTitle3 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Graph3_Maximum As System.Windows.Forms.TextBox
    Friend WithEvents Graph3_Minimum As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents MinMaxButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents YaxisAutoscale3 As System.Windows.Forms.RadioButton
    Friend WithEvents Graph1_Rain As System.Windows.Forms.CheckBox
    Friend WithEvents Graph1_Dew As System.Windows.Forms.CheckBox
    Friend WithEvents Graph1_Wind As System.Windows.Forms.CheckBox
    Friend WithEvents Graph1_Humidity As System.Windows.Forms.CheckBox
    Friend WithEvents Graph1_SkyTemp As System.Windows.Forms.CheckBox
    Friend WithEvents Graph1_Ambient As System.Windows.Forms.CheckBox
    Friend WithEvents Graph2_Rain As System.Windows.Forms.CheckBox
    Friend WithEvents Graph2_Dew As System.Windows.Forms.CheckBox
    Friend WithEvents Graph2_Wind As System.Windows.Forms.CheckBox
    Friend WithEvents Graph2_Humidity As System.Windows.Forms.CheckBox
    Friend WithEvents Graph2_Ambient As System.Windows.Forms.CheckBox
    Friend WithEvents Graph3_Rain As System.Windows.Forms.CheckBox
    Friend WithEvents Graph3_Dew As System.Windows.Forms.CheckBox
    Friend WithEvents Graph3_Wind As System.Windows.Forms.CheckBox
    Friend WithEvents Graph3_Humidity As System.Windows.Forms.CheckBox
    Friend WithEvents Graph3_Ambient As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Graph4DuskDawnCheckbox As System.Windows.Forms.CheckBox
    Friend WithEvents cloudClearNumericLabel As System.Windows.Forms.Label
    Friend WithEvents CloudClearNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents WindLimitNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents windLimitLabel As System.Windows.Forms.Label
    Friend WithEvents SaveWxButton As System.Windows.Forms.Button
    Friend WithEvents CreateWxCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SaveWxFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents RemoteRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents LocalRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents RemoteSaveButton As System.Windows.Forms.Button
    Friend WithEvents ComPortCombo As System.Windows.Forms.ComboBox
    Friend WithEvents lblcomPort As System.Windows.Forms.Label
    Friend WithEvents lblComResult As System.Windows.Forms.Label
    Friend WithEvents btnConnect As System.Windows.Forms.Button
    Friend WithEvents IntervalNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents TimeLineNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Graph4TransparentCkbx As System.Windows.Forms.CheckBox
    Friend WithEvents Graph1DuskDawn As System.Windows.Forms.CheckBox
    Friend WithEvents Graph2DuskDawn As System.Windows.Forms.CheckBox
    Friend WithEvents Graph3DuskDawn As System.Windows.Forms.CheckBox
    Friend WithEvents Graph4AreaCkbx As System.Windows.Forms.CheckBox
    Friend WithEvents Graph3AreaCkbx As System.Windows.Forms.CheckBox
    Friend WithEvents Graph3TransparentCkbx As System.Windows.Forms.CheckBox
    Friend WithEvents Graph2AreaCkbx As System.Windows.Forms.CheckBox
    Friend WithEvents Graph2TransparentCkbx As System.Windows.Forms.CheckBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Scope_Graph4 As System.Windows.Forms.CheckBox
    Friend WithEvents Scope_Graph1 As System.Windows.Forms.CheckBox
    Friend WithEvents Scope_Graph2 As System.Windows.Forms.CheckBox
    Friend WithEvents Scope_Graph3 As System.Windows.Forms.CheckBox
    Friend WithEvents G4SensorTxtBx As System.Windows.Forms.TextBox
    Friend WithEvents G1SensorTxtBx As System.Windows.Forms.TextBox
    Friend WithEvents G2SensorTxtBx As System.Windows.Forms.TextBox
    Friend WithEvents G3SensorTxtBx As System.Windows.Forms.TextBox
    Friend WithEvents CloudAutockbx As System.Windows.Forms.CheckBox
    Friend WithEvents ckbxBackup As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ckbxcloseError As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents ckbxDewPoint As System.Windows.Forms.CheckBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownTempUnSafe As System.Windows.Forms.NumericUpDown
    Friend WithEvents UnsafeTempLabel As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownHumidityUnSafe As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ckbxTemperature As System.Windows.Forms.CheckBox
    Friend WithEvents ckbxHumidity As System.Windows.Forms.CheckBox
    Friend WithEvents ckbxWind As System.Windows.Forms.CheckBox
    Friend WithEvents G4ckbxBaro As System.Windows.Forms.CheckBox
    Friend WithEvents G2ckbxBaro As System.Windows.Forms.CheckBox
    Friend WithEvents G3ckbxBaro As System.Windows.Forms.CheckBox
    Friend WithEvents ckbxLightDark As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents G5ckbxBaro As System.Windows.Forms.CheckBox
    Friend WithEvents G5SensorTxtBx As System.Windows.Forms.TextBox
    Friend WithEvents Scope_Graph5 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Graph5AreaCkbx As System.Windows.Forms.CheckBox
    Friend WithEvents Graph5DuskDawn As System.Windows.Forms.CheckBox
    Friend WithEvents Graph5TransparentCkbx As System.Windows.Forms.CheckBox
    Friend WithEvents YaxisTitle5 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents GraphTitle5 As System.Windows.Forms.TextBox
    Friend WithEvents Graph5_Maximum As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Graph5_Minimum As System.Windows.Forms.TextBox
    Friend WithEvents Graph5_Rain As System.Windows.Forms.CheckBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents MinMaxButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents YaxisAutoscale5 As System.Windows.Forms.RadioButton
    Friend WithEvents Graph5_Dew As System.Windows.Forms.CheckBox
    Friend WithEvents Graph5_Wind As System.Windows.Forms.CheckBox
    Friend WithEvents Graph5_Humidity As System.Windows.Forms.CheckBox
    Friend WithEvents Graph5_Ambient As System.Windows.Forms.CheckBox
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents btnColor As System.Windows.Forms.Button
    Friend WithEvents TimerComRetry As System.Windows.Forms.Timer
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents ckbxExtTemp As System.Windows.Forms.CheckBox
    Friend WithEvents ckbxExtWind As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    Friend WithEvents lblRemoteFilePath As System.Windows.Forms.Label
    Friend WithEvents LANRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnExternalSensor As System.Windows.Forms.Button
End Class
