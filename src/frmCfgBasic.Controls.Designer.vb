Partial Class frmCfgBasic
    Inherits RaldeLin.frm1ShowDialogParent

    Public WithEvents lvMenu As System.Windows.Forms.ListView
    Public WithEvents lvSubject As NControlLibrary3.VistaControls.VistaList
    Public WithEvents btnSubjectAdd As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents btnSubjectModify As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents btnSubjectDel As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents btnSubjectDown As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents btnSubjectUP As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents btnGradeAdd As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents btnGradeModify As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents btnGradeDel As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents lvGrade As NControlLibrary3.VistaControls.VistaList
    Public WithEvents btnAttendTimeAdd As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents btnAttendTimeModify As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents btnAttendTimeDel As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents lvAttendTime As NControlLibrary3.VistaControls.VistaList
    Public WithEvents btnClassRoomAdd As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents btnClassRoomModify As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents btnClassRoomDel As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents lvClassRoom As NControlLibrary3.VistaControls.VistaList
    Public WithEvents btnTeacherAdd As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents lvTeacher As NControlLibrary3.VistaControls.VistaList
    Public WithEvents btnTeacherModify As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents btnTeacherDel As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents btnGradeDown As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents btnGradeUp As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents btnPointModify As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents lvPoint As NControlLibrary3.VistaControls.VistaList
    Public WithEvents btnClassDown As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents btnClassUp As NControlLibrary3.VistaControls.VistaButton
    Public WithEvents btnLoginID As NControlLibrary3.VistaControls.VistaButton

End Class
