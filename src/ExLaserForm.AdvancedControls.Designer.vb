Partial Class ExLaserForm
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    Public WithEvents Advan_Command2 As System.Windows.Forms.Button
    Public WithEvents Advan_Shape20 As System.Windows.Forms.Label
    Public WithEvents Advan_Label9 As System.Windows.Forms.Label
    Public WithEvents Advan_Label8 As System.Windows.Forms.Label
    Public WithEvents Advan_Shape11 As System.Windows.Forms.Label
    Public WithEvents Advan_Label6 As System.Windows.Forms.Label
    Public WithEvents Advan_Label5 As System.Windows.Forms.Label
    Public WithEvents Advan_Label4 As System.Windows.Forms.Label
    Public WithEvents Advan_Label3 As System.Windows.Forms.Label
    Public WithEvents Advan_Label2 As System.Windows.Forms.Label
    Public WithEvents Advan_Command4 As System.Windows.Forms.Button
    Public WithEvents Advan_Command43 As System.Windows.Forms.Button
    Public WithEvents Advan_ChkTestMode As System.Windows.Forms.CheckBox
    Public WithEvents Advan_Frame11 As System.Windows.Forms.GroupBox
    Public WithEvents Advan_Command1 As System.Windows.Forms.Button
    Public WithEvents Advan_Command22 As System.Windows.Forms.Button
    Public WithEvents Advan_Shape17 As System.Windows.Forms.Label
    Public WithEvents Advan_Frame9 As System.Windows.Forms.GroupBox
    Public WithEvents Advan_Command28 As System.Windows.Forms.Button
    Public WithEvents Advan_Command27 As System.Windows.Forms.Button
    Public WithEvents Advan_Command15 As System.Windows.Forms.Button
    Public WithEvents Advan_Command18 As System.Windows.Forms.Button
    Public WithEvents Advan_Command11 As System.Windows.Forms.Button
    Public WithEvents Advan_Shape5 As System.Windows.Forms.Label
    Public WithEvents Advan_Frame8 As System.Windows.Forms.GroupBox
    Public WithEvents Advan_Command14 As System.Windows.Forms.Button
    Public WithEvents Advan_Command17 As System.Windows.Forms.Button
    Public WithEvents Advan_Command19 As System.Windows.Forms.Button
    Public WithEvents Advan_Shape8 As System.Windows.Forms.Label
    Public WithEvents Advan_Frame7 As System.Windows.Forms.GroupBox
    Public WithEvents Advan_Command38 As System.Windows.Forms.Button
    Public WithEvents Advan_Command37 As System.Windows.Forms.Button
    Public WithEvents Advan_Shape14 As System.Windows.Forms.Label
    Public WithEvents Advan_Frame5 As System.Windows.Forms.GroupBox
    Public WithEvents Advan_Command33 As System.Windows.Forms.Button
    Public WithEvents Advan_Text6 As System.Windows.Forms.TextBox
    Public WithEvents Advan_Command40 As System.Windows.Forms.Button
    Public WithEvents Advan_Command42 As System.Windows.Forms.Button
    Public WithEvents Advan_Command41 As System.Windows.Forms.Button
    Public WithEvents Advan_Command24 As System.Windows.Forms.Button
    Public WithEvents Advan_Shape3 As System.Windows.Forms.Label
    Public WithEvents Advan_Label7 As System.Windows.Forms.Label
    Public WithEvents Advan_Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents Advan_Text10 As System.Windows.Forms.TextBox
    Public WithEvents Advan_Command49 As System.Windows.Forms.Button
    Public WithEvents Advan_Command46 As System.Windows.Forms.Button
    Public WithEvents Advan_Command31 As System.Windows.Forms.Button
    Public WithEvents Advan_Command32 As System.Windows.Forms.Button
    Public WithEvents Advan_Shape1 As System.Windows.Forms.Label
    Public WithEvents Advan_Label10 As System.Windows.Forms.Label
    Public WithEvents Advan_Frame6 As System.Windows.Forms.GroupBox
    Public WithEvents Advan_Command39 As System.Windows.Forms.Button
    Public WithEvents Advan_Command25 As System.Windows.Forms.Button
    Public WithEvents Advan_Command35 As System.Windows.Forms.Button
    Public WithEvents Advan_Shape4 As System.Windows.Forms.Label
    Public WithEvents Advan_Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Public WithEvents Setup_Frame8 As System.Windows.Forms.GroupBox
    Public WithEvents Setup_Command7 As System.Windows.Forms.Button
    Public WithEvents Setup_Command6 As System.Windows.Forms.Button
#End Region
End Class
