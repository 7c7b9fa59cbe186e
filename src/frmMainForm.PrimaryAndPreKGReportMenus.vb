' Handles clicks on the main form's menus that open pre-KG, nursery upper and primary progress
' reports, along with menus that open fee, transport, sales, photo and admin forms. Each
' progress-report handler follows one path: it checks
' SecurityProfile(LibrarySecurity.ManageUsers), writes a subject title into lblTeacherRemark.Text
' and a level into Stage, passes a new frmProgressReport to ListEditRecords.ManageRecords, and
' then sets ListEditRecords to Nothing. lblTeacherRemark.Text and Stage are state of this form, so
' they keep their values between clicks and are only overwritten by the next permitted report
' choice. The remaining handlers open forms directly through Show or ShowDialog. Some of them
' first set Tag to "Feeding" or "transport" so that one report form serves both menus.
Partial Public Class frmMainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every progress-report handler in this class copies this one: security gate, title, Stage,
    ''' ManageRecords with a new frmProgressReport, then clear ListEditRecords. A new subject menu
    ''' needs all five steps copied, because no shared helper does them.
    ''' </summary>
    Private Sub MathsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MathsToolStripMenuItem.Click
        ' If SecurityProfile(LibrarySecurity.ManageUsers) is False, the message is shown and the handler exits before
        ' anything is assigned. lblTeacherRemark and Stage then keep the values from the last
        ' permitted choice.
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        ' Title and Stage are both written before ManageRecords is called, so both are already set
        ' when the new frmProgressReport is handed over.
        lblTeacherRemark.Text = "Mathematics"
        ' Only three Stage strings appear in this class: "Primary", "Nursery Upper" and "PRE KG".
        ' They differ in case and spacing, so a new handler for an existing level should reuse the
        ' exact string of its group.
        Stage = "Primary"
        With ListEditRecords
            ' A new frmProgressReport is created on every click, so each report request passes
            ' ManageRecords a fresh form instance rather than one kept from an earlier click.
            .ManageRecords(New frmProgressReport)
        End With
        ' ListEditRecords is cleared once ManageRecords returns. Every later handler reads
        ' ListEditRecords again in its With block, so it must resolve to a usable object by then
        ' or the ManageRecords call fails.
        ListEditRecords = Nothing
    End Sub

    Private Sub ScienceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ScienceToolStripMenuItem.Click
        ' This is the same gate and message as the Maths handler. When access is denied, the
        ' Science title and the Primary Stage are never written.
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        lblTeacherRemark.Text = "Science"
        Stage = "Primary"
        With ListEditRecords
            .ManageRecords(New frmProgressReport)
        End With
        ListEditRecords = Nothing
    End Sub

    Private Sub SOCIALSTUDIESHISTORYGEOGRAPHYToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SOCIALSTUDIESHISTORYGEOGRAPHYToolStripMenuItem.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        ' The title keeps the parenthesised grouping exactly as written. Label text with a
        ' different spelling would not match this report's title.
        lblTeacherRemark.Text = "Social Studies (History Geography)"
        Stage = "Primary"
        With ListEditRecords
            .ManageRecords(New frmProgressReport)
        End With
        ListEditRecords = Nothing
    End Sub

    Private Sub OtherSubjectAreasToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OtherSubjectAreasToolStripMenuItem.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        ' The title set here is "Arts", while the handler is wired to
        ' OtherSubjectAreasToolStripMenuItem. The label text, not the menu item's name, carries
        ' the subject.
        lblTeacherRemark.Text = "Arts"
        Stage = "Primary"
        With ListEditRecords
            .ManageRecords(New frmProgressReport)
        End With
        ListEditRecords = Nothing
    End Sub

    Private Sub SwimmingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SwimmingToolStripMenuItem.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        lblTeacherRemark.Text = "Swimming"
        Stage = "Primary"
        With ListEditRecords
            .ManageRecords(New frmProgressReport)
        End With
        ListEditRecords = Nothing
    End Sub

    Private Sub PianoLessonsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PianoLessonsToolStripMenuItem.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        lblTeacherRemark.Text = "Piano Lessons"
        Stage = "Primary"
        With ListEditRecords
            .ManageRecords(New frmProgressReport)
        End With
        ListEditRecords = Nothing
    End Sub

    Private Sub ForeignLanguageFrenchToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ForeignLanguageFrenchToolStripMenuItem.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        lblTeacherRemark.Text = "Foreign Language (French)"
        Stage = "Primary"
        With ListEditRecords
            .ManageRecords(New frmProgressReport)
        End With
        ListEditRecords = Nothing
    End Sub

    Private Sub BehaviourAffectingAllLearningToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BehaviourAffectingAllLearningToolStripMenuItem.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        ' Behaviour is handled as one more Primary subject title, by the same steps as the
        ' academic subjects above.
        lblTeacherRemark.Text = "Behaviour Affecting All Learning"
        Stage = "Primary"
        With ListEditRecords
            .ManageRecords(New frmProgressReport)
        End With
        ListEditRecords = Nothing
    End Sub

    ''' <summary>
    ''' From here the handlers switch Stage to "Nursery Upper". Titles such as "Social And Emotional
    ''' Development" recur under "PRE KG", so a report is only told apart by the title and Stage
    ''' together.
    ''' </summary>
    Private Sub SocialEmotionalDevelopmentToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SocialEmotionalDevelopmentToolStripMenuItem.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        lblTeacherRemark.Text = "Social And Emotional Development"
        Stage = "Nursery Upper"
        With ListEditRecords
            .ManageRecords(New frmProgressReport)
        End With
        ListEditRecords = Nothing
    End Sub

    Private Sub ReadinessWorkHabitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReadinessWorkHabitToolStripMenuItem.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        ' Nursery Upper uses "Readiness And Work Habit", while the PRE KG handler below uses
        ' "Readiness And Work Habits". The one-letter difference is kept as written, so the two
        ' titles are not interchangeable.
        lblTeacherRemark.Text = "Readiness And Work Habit"
        Stage = "Nursery Upper"
        With ListEditRecords
            .ManageRecords(New frmProgressReport)
        End With
        ListEditRecords = Nothing
    End Sub

    Private Sub MathReasoningToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MathReasoningToolStripMenuItem.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        lblTeacherRemark.Text = "Math And Reasoning"
        Stage = "Nursery Upper"
        With ListEditRecords
            .ManageRecords(New frmProgressReport)
        End With
        ListEditRecords = Nothing

    End Sub

    Private Sub PhysicalDevelopementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PhysicalDevelopementToolStripMenuItem.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        ' This handler is wired to PhysicalDevelopementToolStripMenuItem but is titled "Gross
        ' Motor Skills". The PRE KG gross-motor handler sets the same title, so Stage is the only
        ' value that separates the two clicks.
        lblTeacherRemark.Text = "Gross Motor Skills"
        Stage = "Nursery Upper"
        With ListEditRecords
            .ManageRecords(New frmProgressReport)
        End With
        ListEditRecords = Nothing
    End Sub


    Private Sub FineMotorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FineMotorToolStripMenuItem.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        ' "Fine Motor Skills" is likewise shared with the PRE KG fine-motor handler. Only Stage,
        ' "Nursery Upper" here, differs.
        lblTeacherRemark.Text = "Fine Motor Skills"
        Stage = "Nursery Upper"
        With ListEditRecords
            .ManageRecords(New frmProgressReport)
        End With
        ListEditRecords = Nothing
    End Sub

    Private Sub LanguageDevelopmentToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LanguageDevelopmentToolStripMenuItem.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        lblTeacherRemark.Text = "Language Development"
        Stage = "Nursery Upper"
        With ListEditRecords
            .ManageRecords(New frmProgressReport)
        End With
        ListEditRecords = Nothing
    End Sub

    ''' <summary>
    ''' The activity list is gated by the same SecurityProfile(LibrarySecurity.ManageUsers) check as the progress reports. It
    ''' opens frmSystemActivity through the same ManageRecords and reset steps but leaves the title
    ''' and Stage untouched.
    ''' </summary>
    Private Sub mnuActivity_Click(sender As Object, e As EventArgs) Handles mnuActivity.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        With ListEditRecords
            .ManageRecords(New frmSystemActivity)
        End With
        ListEditRecords = Nothing
    End Sub

    Private Sub mnuLocationBus_Click(sender As Object, e As EventArgs) Handles mnuLocationBus.Click
        ' ShowDialog is modal. This handler does not return until frmBusLocation is closed, and
        ' unlike the report menus, no SecurityProfile check runs first.
        frmBusLocation.ShowDialog()
    End Sub

    ''' <summary>
    ''' Stage becomes "PRE KG" for this handler and the eight that follow it. Each of those nine
    ''' writes the same Stage string before calling ManageRecords.
    ''' </summary>
    Private Sub SocialAndEmotionalDevelopmentToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles SocialAndEmotionalDevelopmentToolStripMenuItem3.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        lblTeacherRemark.Text = "Social And Emotional Development"
        Stage = "PRE KG"
        With ListEditRecords
            .ManageRecords(New frmProgressReport)
        End With
        ListEditRecords = Nothing
    End Sub

    Private Sub ReadinessAndWorkHabitsToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ReadinessAndWorkHabitsToolStripMenuItem3.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        lblTeacherRemark.Text = "Readiness And Work Habits"
        Stage = "PRE KG"
        With ListEditRecords
            .ManageRecords(New frmProgressReport)
        End With
        ListEditRecords = Nothing
    End Sub

    Private Sub GrossMotorSkillsToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles GrossMotorSkillsToolStripMenuItem1.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        lblTeacherRemark.Text = "Gross Motor Skills"
        Stage = "PRE KG"
        With ListEditRecords
            .ManageRecords(New frmProgressReport)
        End With
        ListEditRecords = Nothing
    End Sub

    Private Sub FineMotorSkillsToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles FineMotorSkillsToolStripMenuItem1.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        lblTeacherRemark.Text = "Fine Motor Skills"
        Stage = "PRE KG"
        With ListEditRecords
            .ManageRecords(New frmProgressReport)
        End With
        ListEditRecords = Nothing
    End Sub

    Private Sub LanguageDevelopmentVocabularyAndMemorySkillsToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles LanguageDevelopmentVocabularyAndMemorySkillsToolStripMenuItem2.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        ' The whole phrase, comma included, is written as a single title string. It is one
        ' subject, not a list of several.
        lblTeacherRemark.Text = "Language Development, Vocabulary And Memory Skills"
        Stage = "PRE KG"
        With ListEditRecords
            .ManageRecords(New frmProgressReport)
        End With
        ListEditRecords = Nothing
    End Sub

    Private Sub ComprehensionToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ComprehensionToolStripMenuItem2.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        lblTeacherRemark.Text = "Comprehension"
        Stage = "PRE KG"
        With ListEditRecords
            .ManageRecords(New frmProgressReport)
        End With
        ListEditRecords = Nothing
    End Sub

    Private Sub MathematicsToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles MathematicsToolStripMenuItem1.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        ' This title is the same "Mathematics" set by the primary Maths handler. For example,
        ' clicking Maths and then this item changes only Stage, from "Primary" to "PRE KG".
        lblTeacherRemark.Text = "Mathematics"
        Stage = "PRE KG"
        With ListEditRecords
            .ManageRecords(New frmProgressReport)
        End With
        ListEditRecords = Nothing
    End Sub



    Private Sub TransportationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TransportationToolStripMenuItem.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        ' "Transportation" here is a PRE KG report subject passed through lblTeacherRemark. It is
        ' separate from the "transport" Tag that the fee report menus set further down.
        lblTeacherRemark.Text = "Transportation"
        Stage = "PRE KG"
        With ListEditRecords
            .ManageRecords(New frmProgressReport)
        End With
        ListEditRecords = Nothing
    End Sub

    Private Sub NamesAllTheExternalBodyPartsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NamesAllTheExternalBodyPartsToolStripMenuItem.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        lblTeacherRemark.Text = "Names All The External Body Parts"
        Stage = "PRE KG"
        With ListEditRecords
            .ManageRecords(New frmProgressReport)
        End With
        ListEditRecords = Nothing
    End Sub

    Private Sub AdjustProductIDToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdjustProductIDToolStripMenuItem.Click
        ' Show is modeless and returns at once. AdjustProductIDToolStripMenuItem1 calls the same
        ' frmAdjustID default instance, so both menu items reach one form, and a second click
        ' while it is open only brings it forward.
        frmAdjustID.Show()
    End Sub

    Private Sub HireBusToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles mnuHireBus.Click
        ' This opens modally like the bus location form. The main form waits here until
        ' frmDisplayHireBus closes.
        frmDisplayHireBus.ShowDialog()
    End Sub

    Private Sub AdjustProductIDToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles AdjustProductIDToolStripMenuItem1.Click
        frmAdjustID.Show()
    End Sub

    ''' <summary>
    ''' The education level list uses the same SecurityProfile(LibrarySecurity.ManageUsers) check and ManageRecords steps as
    ''' the activity list, with no title or Stage set.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        If SecurityProfile(LibrarySecurity.ManageUsers) = False Then
            MsgBox("You are not authorized to perform this task.", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        With ListEditRecords
            .ManageRecords(New frmEduLevel)
        End With
        ListEditRecords = Nothing
    End Sub

    Private Sub FeedingFeeSetupTermlyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles mnuFeedingFeeSetupTermly.Click
        ' The feeding fee forms open modeless through their default instances, with no
        ' SecurityProfile check. Several of them can be open beside the main form at the same
        ' time.
        frmFeedingFeeSetupTermly.Show()
    End Sub

    Private Sub FeedingFeeLToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles mnuFeedingLedger.Click
        frmFeedingLedger.Show()
    End Sub

    Private Sub ReceiveFeedingFeeTermlyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles mnuReceiveFeedingFeeTermly.Click
        frmReceiveFeedingFee.Show()
    End Sub

    Private Sub FeedingFeeStatementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles mnuFeedingStatement.Click
        frmFeedingFeeStatement.Show()
    End Sub

    Private Sub WeeklyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles mnuFeedingWeekly.Click
        ' frmReportFeedingFee serves both the feeding and the transport weekly menus, and only Tag
        ' differs between them: "Feeding" here, lowercase "transport" in the next handler. Any
        ' code comparing Tag must use these exact spellings.
        frmReportFeedingFee.Tag = "Feeding"
        frmReportFeedingFee.Show()
    End Sub

    Private Sub WeeklyToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles munTransportWeekly.Click
        ' Tag is assigned before Show. If the form is already open from the feeding menu, Show
        ' only brings that default instance forward and does not create it again, so the open
        ' instance simply receives the new Tag.
        frmReportFeedingFee.Tag = "transport"
        frmReportFeedingFee.Show()

    End Sub

    Private Sub TermlyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles munFeedingTermly.Click
        ' The termly report pairs with the weekly one: frmReportFeedingFeeTermly receives the same
        ' two Tag strings, "Feeding" here and "transport" in munTransportTermly_Click.
        frmReportFeedingFeeTermly.Tag = "Feeding"
        frmReportFeedingFeeTermly.Show()
    End Sub

    Private Sub munTransportTermly_Click(sender As Object, e As EventArgs) Handles munTransportTermly.Click
        frmReportFeedingFeeTermly.Tag = "transport"
        frmReportFeedingFeeTermly.Show()
    End Sub

    Private Sub mnuUpdate_Click(sender As Object, e As EventArgs) Handles mnuUpdate.Click
        ' InstallUpdateSyncWithInfo is called directly inside the click handler, so the handler
        ' and the UI thread do not return to other input until that call finishes.
        InstallUpdateSyncWithInfo()
    End Sub

    Private Sub SellToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SellToolStripMenuItem.Click
        ' The sale form opens modeless with no SecurityProfile check, unlike the report menus
        ' above.
        frmSale.Show()
    End Sub

    Private Sub mnuFees_Click(sender As Object, e As EventArgs) Handles mnuFees.Click
    End Sub

    Private Sub mnuAccountSetup_Click(sender As Object, e As EventArgs) Handles mnuAccountSetup.Click
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        ' Button1 opens frmResizeStudentPhotos modeless through its default instance, so clicking
        ' again while it is open brings the same form forward.
        frmResizeStudentPhotos.Show()
    End Sub

    Private Sub mnuHeadSignature_Click(sender As Object, e As EventArgs) Handles mnuHeadSignature.Click
    End Sub

End Class
