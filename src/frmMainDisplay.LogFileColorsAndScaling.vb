Imports System.IO
Imports NationalInstruments.UI.WindowsForms
Imports NationalInstruments.UI
Partial Public Class frmMainDisplay
    Inherits System.Windows.Forms.Form

#Region " Validate data log file integrity "
    ''' <summary>
    ''' Checks a data log against its hash file. The user picks the .hsh file. Its length-prefixed
    ''' string is decrypted, the .txt file with the same name in the same folder is hashed with
    ''' SHA-256, and the two strings are compared. The result is shown only in message boxes.
    ''' Nothing is returned or written.
    ''' </summary>
    Public Sub ValidateDataLogFileIntegrity()

        ' The note comes first because the .txt path is never asked for. It is rebuilt from the
        ' chosen .hsh file's folder and base name, so a log that was renamed or moved apart from
        ' its hash file cannot be matched.
        Dim response As Integer = MsgBox("IMPORTANT! Prior to validation, the files" & vbCrLf & _
                                         "for the data log text file (.txt)" & vbCrLf & _
                                         "and its hash file (.hsh) must be" & vbCrLf & _
                                         "in the same folder location and" & vbCrLf & _
                                         "have the same filename.", _
                                         MsgBoxStyle.OkCancel, _
                                         "Please read note...")

        ' Cancel ends the procedure before any file dialog opens.
        If response = vbCancel Then Exit Sub 'clicked Cancel

        Dim ofd_file As New OpenFileDialog

        With ofd_file

            ' The title repeats the naming rule, because only the .hsh file is picked and the .txt
            ' file is found from it.
            ofd_file.Title = "Select the .hsh (hash) file to use for validation (Must be same filename as data log text file)"
            ofd_file.Filter = "hsh files (*.hsh)|*.hsh|All files (*.*)|*.*"
            ' FilterIndex is 1-based, so 1 makes the .hsh filter the first one shown.
            ' RestoreDirectory puts the process's current directory back after the dialog closes.
            ofd_file.FilterIndex = 1
            ofd_file.RestoreDirectory = True

            ' Declining the dialog goes to the Else branch and leaves without reading any file.
            If .ShowDialog = Windows.Forms.DialogResult.OK Then

                Dim strFullFilePath As String = ofd_file.FileName

                Try

                    ' BinaryReader.ReadString reads a length-prefixed string, the format
                    ' BinaryWriter.Write(String) produces. A file in any other format gives a
                    ' garbled string, or an end-of-stream exception that the Catch below reports.
                    Dim br As BinaryReader
                    Dim hashFileContent As String
                    Using fs As New FileStream(strFullFilePath, FileMode.Open, FileAccess.Read)
                        br = New BinaryReader(fs)
                        ' Reading starts at offset 0, so the whole content is taken as one stored
                        ' string.
                        fs.Seek(0, SeekOrigin.Begin)
                        hashFileContent = br.ReadString
                        br.Close()
                    End Using

                    ' DecryptData turns the stored string back into text that is compared with a
                    ' freshly computed hash. If decryption throws, the Catch shows the error box
                    ' and no PASSED or FAILED box appears.
                    Dim td_des As New clsSimple3Des("9999")

                    ' Decrypt hashFileContents and assign to a var
                    Dim hashFileContents As String = td_des.DecryptData(hashFileContent)

                    ' The folder and base name are joined below as folder & "\" & name & ".txt".
                    ' The data file is always looked up with a .txt extension, whatever the log
                    ' was originally saved as.
                    Dim strFileName As String = dbGetFileNameWithoutExtension(strFullFilePath)
                    Dim strPath As String = dbGetDirectoryNameOnly(strFullFilePath)

                    ' Generate hash sig for the original data .txt file
                    Dim strHashSig As String = hash_generator("sha256", strPath & "\" & strFileName & ".txt", Nothing)

                    ' Compare the hash sig from the .txt file to the content of the .hsh file (If same, then successful)
                    If strHashSig = hashFileContents Then

                        ' SUCCESS
                        MsgBox("Data log file: " & strFileName & vbCrLf & _
                               "validation test: " & "PASSED" & vbCrLf & _
                               "Data file is original content.", MsgBoxStyle.OkOnly, "File validation test: PASSED")
                    Else
                        ' FAILED due to diff contents OR the hashes/data files module does not exist or is scrambled
                        MsgBox("WARNING! Data log file: " & strFileName & vbCrLf & _
                               "validation test: " & "FAILED" & vbCrLf & _
                               "Data file NOT original content" & vbCrLf & _
                               "or could not be validated!", MsgBoxStyle.Exclamation, "Alert! File validation test: FAILED")
                    End If


                Catch ex As Exception
                    ' Any exception from opening, reading, decrypting or hashing ends here, for
                    ' example a missing .txt file. The message names this procedure and the
                    ' exception type is used as the box title.
                    MessageBox.Show("The following error occurred in..." & vbCrLf & _
                    "frmMainDisplay, Procedure: ValidateDataLogFileIntegrity" & vbCrLf & _
                    "Err message: " & ex.Message.ToString, ex.GetType.ToString)
                End Try

            Else
                ' JUST EXIT PROC
                Exit Sub
            End If


        End With

    End Sub
#End Region

#Region " Generate Hash Signatures "
    ''' <summary>
    ''' Each of these three wrappers passes an algorithm name and Nothing as the third argument to
    ''' hash_generator. They have no As clause, so callers receive the result typed as Object.
    ''' </summary>
    Public Function md5_hash(ByVal file_name As String)
        Return hash_generator("md5", file_name, Nothing)
    End Function
    ''' <summary>
    ''' Same as md5_hash but asks hash_generator for "sha1".
    ''' </summary>
    Public Function sha_1(ByVal file_name As String)
        Return hash_generator("sha1", file_name, Nothing)
    End Function
    ''' <summary>
    ''' Uses the same "sha256" name that ValidateDataLogFileIntegrity passes, so its result can be
    ''' compared with a validation hash.
    ''' </summary>
    Public Function sha_256(ByVal file_name As String)
        Return hash_generator("sha256", file_name, Nothing)
    End Function
#End Region

#Region " Data log file ON OFF "

    ''' <summary>
    ''' ON asks for the log's .txt with a save dialog and opens it; the first tick then writes the
    ''' header. OFF closes the log and writes its hash file. Cancelling the dialog leaves logging off.
    ''' </summary>
    Private Sub swEnableLogFileProbe1_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles swEnableLogFileProbe1.StateChanged
        Try
            If swEnableLogFileProbe1.Value = True Then
                Using sfd_file As New SaveFileDialog
                    sfd_file.Title = "Select the data log text file (.txt) to write"
                    sfd_file.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
                    sfd_file.FilterIndex = 1
                    sfd_file.DefaultExt = "txt"
                    sfd_file.RestoreDirectory = True
                    ' If the save dialog is not confirmed, the switch is put back to False and the
                    ' procedure exits before any writer is opened, so the ON labels are never set.
                    If sfd_file.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                        swEnableLogFileProbe1.Value = False
                        Exit Sub
                    End If
                    ' Any log that is still open is closed before gWriteProbeLogFile is replaced,
                    ' so switching ON twice in a row does not orphan the earlier writer.
                    CloseProbeLogFile()
                    ' Passing False for append truncates an existing file of the same name instead
                    ' of adding to it.
                    gWriteProbeLogFile = New StreamWriter(sfd_file.FileName, False)
                    ' glcnt1 starts again at 0 for the new file.
                    glcnt1 = 0
                    ' The chosen path is shown in tbLogFile1 so the user can see where data is
                    ' going.
                    tbLogFile1.Text = sfd_file.FileName
                End Using
                ' Both status labels are set together so the two views always show the same state.
                lbLogFileOnOffLD.Text = "Log File: ON"
                lbLogFileOnOffTS.Text = "Log File: ON"
            Else
                ' Switching OFF calls the same close routine that ON uses before opening a new
                ' file.
                CloseProbeLogFile()
                lbLogFileOnOffLD.Text = "Log File: OFF"
                lbLogFileOnOffTS.Text = "Log File: OFF"
            End If
        Catch ex As Exception
            ' An exception here, for example an invalid or locked path in the StreamWriter
            ' constructor, is only reported. The switch is left in whatever position the user set.
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
            "frmMainDisplay, Procedure: swEnableLogFileProbe1_StateChanged" & vbCrLf & _
            "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try
    End Sub
#End Region

#Region " SET COLORS FOR STD AND UUT PROBE DATA ITEMS "

    Private Sub SelectColorForSTDItemsDisplayedToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectColorForSTDItemsDisplayedToolStripMenuItem.Click
        ' The menu item just delegates, so the same prompt can also be reached by calling
        ' SetSTDItemsColor directly.
        SetSTDItemsColor()
    End Sub
    ''' <summary>
    ''' Asks how to recolor the STD items. Yes restores Cyan and saves it as the default. No lets
    ''' the user pick a color and optionally save it. Cancel changes nothing. The chosen color is
    ''' then passed to SetColorForSTDItems.
    ''' </summary>
    Public Sub SetSTDItemsColor()
        Dim response As MsgBoxResult = MsgBox("Set color for STD probe items?" & vbCrLf & _
                                              "Click <Yes> to set items to system default color" & vbCrLf & _
                                              "or <No> to continue and pick a user color" & vbCrLf & _
                                              "or <Cancel> to quit.", _
                                              MsgBoxStyle.YesNoCancel, "Set color for STD probe items")
        ' Each of the three answers either assigns selColor or exits before SetColorForSTDItems is
        ' reached.
        Dim sel As DialogResult
        Dim selColor As Color

        Try
            If response = MsgBoxResult.Yes Then
                ' SET TO SYSTEM DEFAULT COLOR
                selColor = Drawing.Color.Cyan

                ' Save to user settings as new default
                My.Settings.STDColor = Drawing.Color.Cyan
                ' Save writes the user settings right away, so the restored default is kept even
                ' if the application later ends abnormally.
                My.Settings.Save()
            ElseIf response = MsgBoxResult.No Then

                ' OPEN THE USER SELECT COLOR WIN
                While True
                    ' ColorDialog is a single instance on the form, and its Color property keeps
                    ' the last pick, so each reopening starts on the previous choice.
                    sel = ColorDialog.ShowDialog()

                    If sel = DialogResult.Cancel Then
                        Exit Sub
                    ElseIf ColorDialog.Color = Color.Black Then
                        ' Black is refused. Retry reopens the picker, and any other answer leaves
                        ' with all colors unchanged.
                        Dim response2 As Integer = MsgBox("The color selected is not a valid selection!" & vbCrLf & "Please select another color.", MsgBoxStyle.RetryCancel, "Invalid color selected!")

                        If response2 = vbRetry Then
                            ' TRY AGAIN BUT IF ABORT THEN JUST QUIT
                            Continue While
                        Else
                            Exit Sub
                        End If

                    Else
                        ' Only a confirmed color other than Black breaks out of the loop.
                        Exit While
                    End If
                End While

                ' ASK THE USER IF THE NEW COLOR SHOULD BE THE NEW DEFAULT
                Dim response3 As Integer = MsgBox("Do you wish to save the selected" & vbCrLf & _
                                                  "new color as the default for STD probe items?", _
                                                  MsgBoxStyle.YesNo, "Save as default?")

                ' Saving as the default is optional. The picked color is applied below in both
                ' cases.
                If response3 = vbYes Then
                    ' YES TO SAVE AS DEFAULT
                    ' Save to user settings as new default
                    My.Settings.STDColor = ColorDialog.Color
                    My.Settings.Save()
                End If

                ' SET COLOR
                selColor = ColorDialog.Color

            ElseIf response = MsgBoxResult.Cancel Then
                Exit Sub
            End If


            ' Only the Yes and No paths reach this call. Both have set selColor by now.
            SetColorForSTDItems(selColor)

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
            "frmMainDisplay, Procedure: SetSTDItemsColor" & vbCrLf & _
            "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Sets ForeColor on every probe-1 (STD) label, text box and group box, the switch's OnColor
    ''' and the STD plot line, all from one color. It mirrors SetColorForUUTItems, which handles the
    ''' probe-2 controls.
    ''' </summary>
    Public Sub SetColorForSTDItems(ByVal mySelColor As Color)
        Try

            ' SET GRAPH BORDER LABEL AND STATISTICS FORECOLOR
            tbSTDHeader.ForeColor = mySelColor

            ' SET PROBE SPECIFICATIONS, ADDRESS, SERIAL NUM, ETC
            tbAddr1.ForeColor = mySelColor
            tbSNProbe1.ForeColor = mySelColor
            tbScaleProbe1.ForeColor = mySelColor
            tbCalDateProbe1.ForeColor = mySelColor
            tbUserLabelProbe1.ForeColor = mySelColor
            tbTempProbe1.ForeColor = mySelColor
            tbPrb1Units.ForeColor = mySelColor

            ' SET STATIX HEADERS LABELS
            lbStatSTDBothLD.ForeColor = mySelColor
            lbMax1BothLD.ForeColor = mySelColor
            lbMin1BothLD.ForeColor = mySelColor
            lbDelta1BothLD.ForeColor = mySelColor
            lbAvg1BothLD.ForeColor = mySelColor
            gbSTDStats.ForeColor = mySelColor
            ' lbSerialNum1Both sits with the statistics labels, so it takes the same color as the
            ' headers.
            lbSerialNum1Both.ForeColor = mySelColor

            ' SET STATIX VALUES
            lbMax1Both.ForeColor = mySelColor
            lbMin1Both.ForeColor = mySelColor
            lbDelta1Both.ForeColor = mySelColor
            lbAvg1Both.ForeColor = mySelColor

            ' SET CHART CONTROLS
            lbSTDPlot.ForeColor = mySelColor
            ' The switch uses this color when it is on, which ties its look to the STD plot it
            ' controls.
            swShowSTD.OnColor = mySelColor
            lbSTDCursor.ForeColor = mySelColor
            lbSTDAlarmHdr.ForeColor = mySelColor

            ' SET PLOT COLOR FOR BOTH WINDOWS
            ScatterPlotBothSTD.LineColor = mySelColor

        Catch ex As Exception
            ' If one assignment throws, the controls before it keep the new color and the rest
            ' keep the old one. No rollback is done.
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
            "frmMainDisplay, Procedure: SetColorForSTDItems" & vbCrLf & _
            "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try
    End Sub

    Private Sub SelectColorForUUTItemsDisplayedToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectColorForUUTItemsDisplayedToolStripMenuItem.Click
        ' Same delegation as for STD, aimed at the UUT items.
        SetUUTItemsColor()
    End Sub

    ''' <summary>
    ''' Same flow as SetSTDItemsColor, except the default is SpringGreen, the saved setting is
    ''' UUTColor and the result goes to SetColorForUUTItems.
    ''' </summary>
    Public Sub SetUUTItemsColor()
        Dim response As MsgBoxResult = MsgBox("Set color for UUT probe items?" & vbCrLf & _
                                              "Click <Yes> to set items to system default color" & vbCrLf & _
                                              "or <No> to continue and pick a user color" & vbCrLf & _
                                              "or <Cancel> to quit.", _
                                              MsgBoxStyle.YesNoCancel, "Set color for UUT probe items")
        ' As with STD, each MsgBox answer either sets selColor or exits before the color is
        ' applied.
        Dim sel As DialogResult
        Dim selColor As Color

        Try
            If response = MsgBoxResult.Yes Then
                ' SET TO SYSTEM DEFAULT COLOR
                selColor = Drawing.Color.SpringGreen

                ' Save to user settings as new default
                My.Settings.UUTColor = Drawing.Color.SpringGreen
                My.Settings.Save()
            ElseIf response = MsgBoxResult.No Then

                ' OPEN THE USER SELECT COLOR WIN
                While True
                    ' It reuses the ColorDialog instance shared with the STD picker, so the dialog
                    ' opens on whichever color was chosen last for either probe.
                    sel = ColorDialog.ShowDialog()

                    If sel = DialogResult.Cancel Then
                        Exit Sub
                    ElseIf ColorDialog.Color = Color.Black Then
                        ' Black is refused here too. Retry reopens the picker and Cancel leaves
                        ' the UUT colors unchanged.
                        Dim response2 As Integer = MsgBox("The color selected is not a valid selection!" & vbCrLf & "Please select another color.", MsgBoxStyle.RetryCancel, "Invalid color selected!")

                        If response2 = vbRetry Then
                            ' TRY AGAIN BUT IF ABORT THEN JUST QUIT
                            Continue While
                        Else
                            Exit Sub
                        End If

                    Else
                        Exit While
                    End If
                End While

                ' ASK THE USER IF THE NEW COLOR SHOULD BE THE NEW DEFAULT
                Dim response3 As Integer = MsgBox("Do you wish to save the selected" & vbCrLf & _
                                                  "new color as the default for UUT probe items?", _
                                                  MsgBoxStyle.YesNo, "Save as default?")

                ' Declining to save still applies the color to this session only.
                If response3 = vbYes Then
                    ' YES TO SAVE AS DEFAULT
                    ' Save to user settings as new default
                    My.Settings.UUTColor = ColorDialog.Color
                    My.Settings.Save()
                End If

                ' SET COLOR
                selColor = ColorDialog.Color

            ElseIf response = MsgBoxResult.Cancel Then
                Exit Sub
            End If


            ' The color is applied only after the settings have been saved, so a failure while
            ' saving is caught before any control changes.
            SetColorForUUTItems(selColor)

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
            "frmMainDisplay, Procedure: SetUUTItemsColor" & vbCrLf & _
            "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Applies one color to the probe-2 (UUT) counterparts of the controls set in
    ''' SetColorForSTDItems, including the UUT plot line and the UUT show switch.
    ''' </summary>
    Public Sub SetColorForUUTItems(ByVal mySelColor As Color)
        Try

            ' SET GRAPH BORDER LABEL AND STATISTICS FORECOLOR
            tbUUTHeader.ForeColor = mySelColor

            ' SET PROBE SPECIFICATIONS, ADDRESS, SERIAL NUM, ETC
            tbAddr2.ForeColor = mySelColor
            tbSNProbe2.ForeColor = mySelColor
            tbScaleProbe2.ForeColor = mySelColor
            tbCalDateProbe2.ForeColor = mySelColor
            tbUserLabelProbe2.ForeColor = mySelColor
            tbTempProbe2.ForeColor = mySelColor
            tbPrb2Units.ForeColor = mySelColor

            ' SET STATIX HEADERS LABELS
            lbStatUUTBothLD.ForeColor = mySelColor
            lbMax2BothLD.ForeColor = mySelColor
            lbMin2BothLD.ForeColor = mySelColor
            lbDelta2BothLD.ForeColor = mySelColor
            lbAvg2BothLD.ForeColor = mySelColor
            gbUUTStats.ForeColor = mySelColor
            lbSerialNum2Both.ForeColor = mySelColor

            ' SET STATIX VALUES
            lbMax2Both.ForeColor = mySelColor
            lbMin2Both.ForeColor = mySelColor
            lbDelta2Both.ForeColor = mySelColor
            lbAvg2Both.ForeColor = mySelColor

            ' SET CHART CONTROLS
            lbUUTPlot.ForeColor = mySelColor
            ' OnColor only affects the switch while it is on, so the UUT switch reflects the new
            ' color once UUT display is enabled.
            swShowUUT.OnColor = mySelColor
            lbUUTCursor.ForeColor = mySelColor
            lbUUTAlarmHdr.ForeColor = mySelColor


            ' SET PLOT COLOR FOR BOTH WINDOWS
            ScatterPlotBothUUT.LineColor = mySelColor


        Catch ex As Exception
            ' As with STD, a failure partway leaves the UUT controls partly recolored.
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
            "frmMainDisplay, Procedure: SetColorForUUTItems" & vbCrLf & _
            "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try
    End Sub

#End Region

#Region " Show hide chart adjustment controls "

    ''' <summary>
    ''' The switch value is passed straight through. The two branches together do the same as
    ''' calling ShowHideChartAdjustmentControls(swShowHideTempAdjControls.Value).
    ''' </summary>
    Private Sub swShowHideTempAdjControls_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles swShowHideTempAdjControls.StateChanged
        Try
            If swShowHideTempAdjControls.Value = False Then
                ShowHideChartAdjustmentControls(False)
            ElseIf swShowHideTempAdjControls.Value = True Then
                ShowHideChartAdjustmentControls(True)
            End If
        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
            "frmMainDisplay, Procedure: swShowHideTempAdjControls_StateChanged" & vbCrLf & _
            "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Visible is set equal to bHide, so True shows the panel at (6, 385) and False hides it and
    ''' moves it to (200, 7). The location is set before the visibility in both branches.
    ''' </summary>
    Public Sub ShowHideChartAdjustmentControls(ByVal bHide As Boolean)
        Try
            With panAdjustChartYAxis
                Select Case bHide
                    Case False
                        .Location = New Point(200, 7)
                        panAdjustChartYAxis.Visible = bHide
                    Case True
                        .Location = New Point(6, 385)
                        panAdjustChartYAxis.Visible = bHide
                End Select
            End With
        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
                "frmMainDisplay, Procedure: ShowHideChartAdjustmentControls" & vbCrLf & _
                "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try
    End Sub

#End Region

#Region " Scaling AUTO MAN "

    ''' <summary>
    ''' True switches both Y axes to a fixed range and enables the manual knobs and the Ymax/Ymin
    ''' switch. False puts both axes back on loose autoscale and disables those controls. In both
    ''' modes tbVal is refreshed afterwards.
    ''' </summary>
    Private Sub swScalingAutoMan_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles swScalingAutoMan.StateChanged
        Try
            If swScalingAutoMan.Value = True Then

                swScalingAutoMan.Caption = "MAN"
                lbScaleMode.Text = "Scaling Mode: MAN"
                knbAdjustFactor.Enabled = True
                knbIncDec.Enabled = True
                swAdjustYmaxYmin.Enabled = True
                ' Both plots' Y axes are switched together so the STD and UUT traces keep the same
                ' scaling mode.
                ScatterPlotBothSTD.YAxis.Mode = NationalInstruments.UI.AxisMode.Fixed
                ScatterPlotBothUUT.YAxis.Mode = NationalInstruments.UI.AxisMode.Fixed
                ' The current minimum and maximum are reassigned as a new Range, so the fixed axis
                ' freezes at the span autoscale last showed. For example, an axis reading 20.1 to
                ' 25.4 keeps exactly that span until the knobs change it.
                ScatterPlotBothSTD.YAxis.Range = New Range(ScatterPlotBothSTD.YAxis.Range.Minimum, ScatterPlotBothSTD.YAxis.Range.Maximum)
                ScatterPlotBothUUT.YAxis.Range = New Range(ScatterPlotBothUUT.YAxis.Range.Minimum, ScatterPlotBothUUT.YAxis.Range.Maximum)

            ElseIf swScalingAutoMan.Value = False Then

                swScalingAutoMan.Caption = "AUTO"
                lbScaleMode.Text = "Scaling Mode: AUTO"
                knbAdjustFactor.Enabled = False
                knbIncDec.Enabled = False
                swAdjustYmaxYmin.Enabled = False
                ' AutoScaleLoose makes the axes follow the data again, widening the range outward
                ' to loose tick values. Any manual range is discarded.
                ScatterPlotBothSTD.YAxis.Mode = NationalInstruments.UI.AxisMode.AutoScaleLoose
                ScatterPlotBothUUT.YAxis.Mode = NationalInstruments.UI.AxisMode.AutoScaleLoose
            End If

            ' tbVal always shows the STD axis limit named by swAdjustYmaxYmin: the minimum when
            ' True, the maximum when False. The UUT axis is not read here.
            If swAdjustYmaxYmin.Value = True Then
                tbVal.Text = ScatterPlotBothSTD.YAxis.Range.Minimum.ToString
            ElseIf swAdjustYmaxYmin.Value = False Then
                tbVal.Text = ScatterPlotBothSTD.YAxis.Range.Maximum.ToString
            End If

        Catch ex As Exception
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
                "frmMainDisplay, Procedure: swScalingAutoMan_StateChanged" & vbCrLf & _
                "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The caption and tbVal follow the switch together. True selects Y-Min and shows the STD axis
    ''' minimum, and False selects Y-Max and shows its maximum, so the text box always matches the
    ''' limit being adjusted.
    ''' </summary>
    Private Sub swAdjustYmaxYmin_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles swAdjustYmaxYmin.StateChanged
        Try
            If swAdjustYmaxYmin.Value = True Then
                swAdjustYmaxYmin.Caption = "Y-Min."
                tbVal.Text = ScatterPlotBothSTD.YAxis.Range.Minimum.ToString
            ElseIf swAdjustYmaxYmin.Value = False Then
                swAdjustYmaxYmin.Caption = "Y-Max."
                tbVal.Text = ScatterPlotBothSTD.YAxis.Range.Maximum.ToString
            End If
        Catch ex As Exception
            ' Only reading the range and setting text happen here. A failure changes no axis
            ' setting.
            MessageBox.Show("The following error occurred in..." & vbCrLf & _
                "frmMainDisplay, Procedure: swAdjustYmaxYmin_StateChanged" & vbCrLf & _
                "Err message: " & ex.Message.ToString, ex.GetType.ToString)
        End Try
    End Sub

#End Region

End Class
