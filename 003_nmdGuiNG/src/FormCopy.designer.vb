Partial Class FormCopy
    Inherits System.Windows.Forms.Form

    Friend WithEvents ComboBoxRecBits As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRecSampleRate As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxSoundcard As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxSoundInput As System.Windows.Forms.ComboBox
    Friend WithEvents TrackBarSoundLevel As System.Windows.Forms.TrackBar
    Friend WithEvents TabControlOutputFormat As System.Windows.Forms.TabControl
    Friend WithEvents TabPageWAV As System.Windows.Forms.TabPage
    Friend WithEvents TabPageMP3 As System.Windows.Forms.TabPage
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents ButtonStd As System.Windows.Forms.Button
    Friend WithEvents LabelStereo As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxReSampleRate As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonRecStart As System.Windows.Forms.Button
    Friend WithEvents ComboBoxWarningLevel As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxCreateCUEsheets As System.Windows.Forms.CheckBox
    Friend WithEvents LabelTargetFolder As System.Windows.Forms.Label
    Friend WithEvents CheckBoxCreateAudioCD As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxDontReRecord As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxEraseRW As System.Windows.Forms.ComboBox
End Class
