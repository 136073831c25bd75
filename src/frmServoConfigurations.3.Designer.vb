Partial Class frmServoConfigurations
    Inherits System.Windows.Forms.Form

    Friend WithEvents cboConfig1Servo5 As DragonControls.dragonCB
    Friend WithEvents cboConfig0Servo5 As DragonControls.dragonCB
    Friend WithEvents cboConfig7Servo6 As DragonControls.dragonCB
    Friend WithEvents cboConfig6Servo6 As DragonControls.dragonCB
    Friend WithEvents cboConfig5Servo6 As DragonControls.dragonCB
    Friend WithEvents cboConfig4Servo6 As DragonControls.dragonCB
    Friend WithEvents cboConfig3Servo6 As DragonControls.dragonCB
    Friend WithEvents cboConfig2Servo6 As DragonControls.dragonCB
    Friend WithEvents cboConfig1Servo6 As DragonControls.dragonCB
    Friend WithEvents cboConfig0Servo6 As DragonControls.dragonCB
    Friend WithEvents cboConfig7Servo7 As DragonControls.dragonCB
    Friend WithEvents cboConfig6Servo7 As DragonControls.dragonCB
    Friend WithEvents cboConfig5Servo7 As DragonControls.dragonCB
    Friend WithEvents cboConfig4Servo7 As DragonControls.dragonCB
    Friend WithEvents cboConfig3Servo7 As DragonControls.dragonCB
    Friend WithEvents cboConfig2Servo7 As DragonControls.dragonCB
    Friend WithEvents cboConfig1Servo7 As DragonControls.dragonCB
    Friend WithEvents cboConfig0Servo7 As DragonControls.dragonCB
End Class
