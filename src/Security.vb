' Names some forms give to rights of General.LibrarySecurity.

Public Enum SECURITIES
    SUBJECT = LibrarySecurity.ManageSubjects
    SUBJECT_CONN = LibrarySecurity.ManageUserConnectivity
End Enum

Public Enum ControlItem
    OtherInfo = LibrarySecurity.OtherStaffInfo
    OtherInfoConnectivity = LibrarySecurity.ManageUserConnectivity
End Enum

Public Enum SecurityLevels
    TeacherRemarkWriteAccess = LibrarySecurity.ManageUsers
    TeacherRemarkViewConnectivity = LibrarySecurity.ManageUserConnectivity
End Enum

Public Enum enGroupID
    Group_Administrator = 1
End Enum

Partial Module General
    ' The message-box title frmInterest passes by this name.
    Public Const AccessLevel As String = ProgramTitle
End Module
