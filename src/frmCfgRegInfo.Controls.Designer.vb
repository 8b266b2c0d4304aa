Partial Class frmCfgRegInfo
    Inherits RaldeLin.frm1ShowDialogParent

    Public WithEvents btnAttendFingerDBFind As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents imgList As System.Windows.Forms.ImageList
    Public WithEvents imgVoip As System.Windows.Forms.ImageList
End Class
