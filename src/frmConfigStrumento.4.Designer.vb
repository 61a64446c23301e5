Partial Class frmConfigStrumento
    Inherits System.Windows.Forms.Form

    Friend WithEvents grpAnalogOutputs As System.Windows.Forms.GroupBox
    Friend WithEvents txtAnalogOutFloatRead1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogOutFloatRead4 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogOutFloatRead3 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogOutFloatRead2 As System.Windows.Forms.TextBox
    Friend WithEvents lblAnalogOutFLOAT As System.Windows.Forms.Label
    Friend WithEvents txtAnalogOutIntRead1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogOutIntRead4 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogOutIntRead3 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnalogOutIntRead2 As System.Windows.Forms.TextBox
    Friend WithEvents lblAnalogOutput2 As System.Windows.Forms.Label
    Friend WithEvents lblAnalogOutput4 As System.Windows.Forms.Label
    Friend WithEvents lblAnalogOutput3 As System.Windows.Forms.Label
    Friend WithEvents lblAnalogOutput1 As System.Windows.Forms.Label
    Friend WithEvents lblAnalogOutINT As System.Windows.Forms.Label
    Friend WithEvents pctReleOutput7 As System.Windows.Forms.PictureBox
    Friend WithEvents lblReleOutput7 As System.Windows.Forms.Label
    Friend WithEvents lblReleOutput8 As System.Windows.Forms.Label
    Friend WithEvents pctReleOutput8 As System.Windows.Forms.PictureBox
    Friend WithEvents chkReleInitialStatus7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkReleInitialStatus8 As System.Windows.Forms.CheckBox
    Friend WithEvents pctReleOutput5 As System.Windows.Forms.PictureBox
    Friend WithEvents lblReleOutput5 As System.Windows.Forms.Label
    Friend WithEvents lblReleOutput6 As System.Windows.Forms.Label
    Friend WithEvents pctReleOutput6 As System.Windows.Forms.PictureBox
    Friend WithEvents chkReleInitialStatus5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkReleInitialStatus6 As System.Windows.Forms.CheckBox
    Friend WithEvents pctReleOutput3 As System.Windows.Forms.PictureBox
    Friend WithEvents lblReleOutput3 As System.Windows.Forms.Label
    Friend WithEvents lblReleOutput4 As System.Windows.Forms.Label
    Friend WithEvents pctReleOutput4 As System.Windows.Forms.PictureBox
    Friend WithEvents chkReleInitialStatus3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkReleInitialStatus4 As System.Windows.Forms.CheckBox
    Friend WithEvents lblIndirizzoIP As System.Windows.Forms.Label
    Friend WithEvents txtConfigIPAddress As System.Windows.Forms.TextBox
    Friend WithEvents chkCJC As System.Windows.Forms.CheckBox
    Friend WithEvents tmrBlinkScriviGeneral As System.Windows.Forms.Timer
    Friend WithEvents tmrBlinkScriviStrum As System.Windows.Forms.Timer
End Class
