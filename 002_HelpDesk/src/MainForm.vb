' Runs a set of PC environment checks through the shared EnvInfo.Instance object, compares the
' results with limits read from My.Settings, and shows OK or NG on the form's labels. Each IsXxxOK
' property setter stores its flag and also repaints its own labels, so assigning a property is how
' a check publishes its result. checkEnv runs the individual checks in a fixed order, then
' combines the general-setup, OS, memory and drive flags into IsResultOK and chooses which detail
' tab to show. Form load, activation while the shared RefreshFlag is set, the recheck button and
' both general-setup paths all lead to checkEnv. The remaining handlers open modal dialogs,
' external processes or FAQ scenarios.
Option Strict On

Imports LibPosEnv
Imports LibPosEnv.OSCheck
Imports LibPosEnv.OSCheck.OS_TYPE_ENUM

Public Class MainForm

    ' 要求OSバージョン定数を定義
    Public Const REQUIRED_OS_VERSION As OS_TYPE_ENUM = AfterWin7
    ' 総合的に判断した段階でNGがあった場合True
    Private _isResultOK As Boolean
    ''' <summary>
    ''' The getter only returns the last stored value and never recomputes it. Setting True shows
    ''' the OK summary text in blue and hides sumDescNgPanel; setting False shows the NG text in red
    ''' and makes the panel visible. checkEnv and genSetDetailButton_Click assign it last, so it
    ''' decides the final summary text.
    ''' </summary>
    Public Property IsResultOK() As Boolean
        Get
            Return Me._isResultOK
        End Get

        Set(ByVal value As Boolean)
            Me._isResultOK = value
            If value = True Then
                With Me.sumOkNgLabel
                    .Text = ConstValues.StringLiterals.SUMMARY_OK
                    .ForeColor = Color.Blue
                End With
                Me.sumDescLabel.Text = ConstValues.StringLiterals.SUMMARY_DESC_OK
                Me.sumDescNgPanel.Visible = False
            Else
                With Me.sumOkNgLabel
                    .Text = ConstValues.StringLiterals.SUMMARY_NG
                    .ForeColor = Color.Red
                End With
                Me.sumDescLabel.Text = ConstValues.StringLiterals.SUMMARY_DESC_NG
                Me.sumDescNgPanel.Visible = True
            End If
        End Set
    End Property

    ' OSバージョンの状態がOKであればTrue
    Private _isOsOK As Boolean
    ''' <summary>
    ''' Setting True writes the OK detail text. Setting False picks one of two NG detail texts based
    ''' on where the detected OS type falls in OS_TYPE_ENUM.
    ''' </summary>
    Public Property IsOsOK() As Boolean
        Get
            Return Me._isOsOK
        End Get
        Set(ByVal value As Boolean)
            Me._isOsOK = value
            If value Then
                With Me.osVerOkNgLabel
                    .Text = "OK"
                    .ForeColor = Color.Blue
                End With
                Me.osDetailLabel.Text = ConstValues.StringLiterals.DETAIL_OS_OK
            Else
                With Me.osVerOkNgLabel
                    .Text = "NG"
                    .ForeColor = Color.Red
                    ' 要求OSタイプが未定義の場合、WindowsXPより前であるため
                    '  下の方は比較してはいけない!
                    If (WinXP <= EnvInfo.Instance.OS.OsType) Then
                        ' Depends on the enum order: any type ordered at or after WinXP gets the
                        ' XP message, and anything ordered before it gets the other message.
                        Me.osDetailLabel.Text = ConstValues.StringLiterals.DETAIL_OS_NG_XP
                    Else
                        Me.osDetailLabel.Text = ConstValues.StringLiterals.DETAIL_OS_NG_NOT_XP
                    End If

                End With

            End If
        End Set
    End Property

    ' HDD状態がOKであればTrue
    Private _isHddOK As Boolean
    Public Property IsHddOK() As Boolean
        Get
            Return Me._isHddOK
        End Get
        Set(ByVal value As Boolean)
            Me._isHddOK = value
            ' The cleanup button is hidden on every assignment and shown again only in the NG
            ' branch, so its visibility always matches the latest result.
            Me.runDiskClnButton.Visible = False
            If value Then
                With Me.hddSpaceOkNgLabel
                    .Text = "OK"
                    .ForeColor = Color.Blue
                End With
                Me.hddDetailLabel.Text = ConstValues.StringLiterals.DETAIL_HDD_OK
            Else
                With Me.hddSpaceOkNgLabel
                    .Text = "NG"
                    .ForeColor = Color.Red
                End With
                Me.hddDetailLabel.Text = ConstValues.StringLiterals.DETAIL_HDD_NG
                Me.runDiskClnButton.Visible = True
            End If
        End Set
    End Property

    ' メモリ状態がOKであればTrue
    Private _isMemoryOK As Boolean
    Public Property IsMemoryOK() As Boolean
        Get
            Return Me._isMemoryOK
        End Get
        Set(ByVal value As Boolean)
            Me._isMemoryOK = value
            If value Then
                With Me.memOkNgLabel
                    .Text = "OK"
                    .ForeColor = Color.Blue
                End With
                Me.memDetailLabel.Text = ConstValues.StringLiterals.DETAIL_MEM_OK
            Else
                With Me.memOkNgLabel
                    .Text = "NG"
                    .ForeColor = Color.Red
                End With
                Me.memDetailLabel.Text = ConstValues.StringLiterals.DETAIL_MEM_NG
            End If
        End Set
    End Property

    ' IE状態がOKであればTrue
    Private _isIeOK As Boolean
    ''' <summary>
    ''' Unlike the other flags, this one changes only the OK/NG label and writes no detail text.
    ''' checkEnv also leaves it out of the overall result.
    ''' </summary>
    Public Property IsIeOK() As Boolean
        Get
            Return Me._isIeOK
        End Get
        Set(ByVal value As Boolean)
            Me._isIeOK = value
            If value Then
                With Me.ieVerOkNgLabel
                    .Text = "OK"
                    .ForeColor = Color.Blue
                End With
            Else
                With Me.ieVerOkNgLabel
                    .Text = "NG"
                    .ForeColor = Color.Red
                End With
            End If
        End Set
    End Property

    ' フォームがアクティブになった時に再チェック
    Private Shared _refreshFlag As Boolean = False
    ''' <summary>
    ''' Write-only and Shared, so any code can request a recheck without holding a reference to a
    ''' form instance. MainForm_Activated reads the flag, clears it, and then runs the checks once.
    ''' </summary>
    Public Shared WriteOnly Property RefreshFlag() As Boolean
        Set(ByVal value As Boolean)
            MainForm._refreshFlag = value
        End Set
    End Property

    ' OSバージョンの表示およびNG判定だけを行う
    Private Sub checkOS()
        ' OSについて
        Me.osVerLabel.Text = EnvInfo.Instance.OS.VersionString
        ' The version text is written before the flag is set, so the label is filled in even when
        ' the NG branch of IsOsOK runs.
        Me.IsOsOK = EnvInfo.Instance.OS.IsOK(REQUIRED_OS_VERSION)
    End Sub

    Private Sub checkMemory()
        ' Memory checking
        Dim requiredSize As UInt64
        Dim marginSize As UInt64

        ' Which memory limit applies depends only on IsAfterWin7, whatever the constant names say
        ' about Vista.
        If EnvInfo.Instance.OS.IsAfterWin7 Then
            ' The memory settings are in megabytes and MEGA_BYTE is 1024 × 1024 bytes, so a setting
            ' of 2048 becomes 2,147,483,648 bytes. Windows 7 or later uses the AFTER_VISTA value,
            ' any older OS the BEFORE_VISTA value.
            requiredSize = My.Settings.REQUIRED_MEMORY_AFTER_VISTA * DataDeviceCheck.MEGA_BYTE
        Else
            requiredSize = My.Settings.REQUIRED_MEMORY_BEFORE_VISTA * DataDeviceCheck.MEGA_BYTE
        End If
        ' The margin uses the same megabyte conversion whatever OS was detected; how it is
        ' combined with the required size is left to Memory.IsOK.
        marginSize = My.Settings.REQUIRED_MEMORY_MARGIN * DataDeviceCheck.MEGA_BYTE
        Me.memLabel.Text = EnvInfo.Instance.Memory.PhysicalMemAmountStr
        Me.IsMemoryOK = EnvInfo.Instance.Memory.IsOK(requiredSize, marginSize)
    End Sub

    ''' <summary>
    ''' The same HDD_DRIVE_LETTER setting drives the free-space text, the OK check and the drive
    ''' argument that runDiskClnButton_Click passes to the cleaner.
    ''' </summary>
    Private Sub checkHDD()
        ' HDD checking
        Me.hddSpaceLabel.Text = EnvInfo.Instance.HDD.GetFreeSpaceStr(My.Settings.HDD_DRIVE_LETTER)
        ' The drive settings are in megabytes, like the memory settings, and are converted to bytes.
        Me.IsHddOK = EnvInfo.Instance.HDD.IsOK(My.Settings.HDD_DRIVE_LETTER, _
                                                   My.Settings.REQUIRED_HDD_SPACE * CLng(DataDeviceCheck.MEGA_BYTE), _
                                                   My.Settings.REQUIRED_HDD_SPACE_MARGIN * CLng(DataDeviceCheck.MEGA_BYTE))
    End Sub

    Private Sub checkIE()
        ' IE checking
        Me.ieVerLabel.Text = EnvInfo.Instance.IE.MajorVersionStr
        ' REQUIRED_IE_VERSION must parse as System.Version, which needs at least a major and a
        ' minor part. For example, "8.0" gives major 8 and minor 0, while "8" alone throws, and
        ' the exception escapes checkEnv.
        Me.IsIeOK = EnvInfo.Instance.IE.IsOK(New System.Version(My.Settings.REQUIRED_IE_VERSION))
    End Sub

    ''' <summary>
    ''' Only fills in labels: the CPU gets no OK/NG flag and does not affect the overall result.
    ''' </summary>
    Private Sub checkCPU()
        ' CPU checking
        Me.cpuInfoLabel.Text = EnvInfo.Instance.CPU.CpuName
        Me.cpuDetailLabel.Text = ConstValues.StringLiterals.CPU_DETAIL
    End Sub

    ' チェックを行う一通りの処理
    Private Sub checkEnv()
        ' The individual checks must run before the combination below, because IsResultOK reads
        ' the flags that their property setters have just stored.
        Me.checkOS()
        Me.checkMemory()
        Me.checkHDD()
        Me.checkIE()
        Me.checkCPU()

        Dim isGenSetOk = False
        ' checkGenSetup may write the OK summary itself, but the IsResultOK assignment that
        ' follows overwrites it, so the summary reflects all four flags. For example, if only
        ' memory fails, the summary shows NG.
        isGenSetOk = checkGenSetup()
        Me.IsResultOK = (isGenSetOk AndAlso _
                        Me.IsOsOK AndAlso _
                        Me.IsMemoryOK AndAlso _
                        Me.IsHddOK) ' IEの表示を消したためチェックから外す

        ' 必要情報の表示に合わせてタブのフォーカスを設定
        Me.detailTab.SelectTab(Me.detailTab.TabPages.Count - 1)
        ' Detail tab priority is OS, then drive, then memory, falling back to tab 0. Because the
        ' last page is selected first, the next selection changes the index whenever the target is
        ' not the last page, so SelectedIndexChanged runs and hides runWUButton.
        If Not Me.IsOsOK Then
            Me.detailTab.SelectTab(1)
        ElseIf Not Me.IsHddOK Then
            Me.detailTab.SelectTab(2)
        ElseIf Not Me.IsMemoryOK Then
            Me.detailTab.SelectTab(3)
        Else
            Me.detailTab.SelectTab(0)
        End If
    End Sub

    Private Sub showTroubleShootForm()
        ' Uses the shared Instance and Show, so the list opens without blocking and this form
        ' stays usable.
        TroubleShootListForm.Instance.Show()
    End Sub

    Private Sub generalSetup()
        ' 基本環境設定
        Dim prereq As New Prerequisite
        ' SetEnv runs for every user. The common settings below run only when AdminCheck passes
        ' and the user answers Yes.
        prereq.SetEnv()

        Dim adminCheck As New AdminCheck
        If adminCheck.IsOK Then
            If MessageBox.Show(ConstValues.Messages.Q_COMMON_SETTINGS, My.Application.Info.Title, _
                               MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                prereq.SetCommonEnv()
                MessageBox.Show(ConstValues.Messages.I_COMMON_SETTINGS_DONE, My.Application.Info.Title, _
                    MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    ' 基本環境設定の中でチェックできるものは表示を更新する(再設定以外)
    Private Function checkGenSetup() As Boolean
        ' Copies each settings collection into a List(Of String) before passing it to the EnvInfo
        ' status methods. A collection with no entries gives an empty list.
        Dim isGenSetupDone As Boolean = False
        ' 信頼済みサイトの設定を確認
        Dim trustedSitesList As New Generic.List(Of String)
        For Each trustedSite As String In My.Settings.TRUSTED_SITES
            trustedSitesList.Add(trustedSite)
        Next

        ' ポップアップを許可すサイトの設定を確認
        Dim allowPopupSitesList As New Generic.List(Of String)
        For Each popupSite As String In My.Settings.ALLOW_POPUP_SITES
            allowPopupSitesList.Add(popupSite)
        Next

        ' 互換性表示用サイトの設定を確認
        Dim bcSites As New Generic.List(Of String)
        For Each bcSite As String In My.Settings.BROWSER_COMPATI_SITES
            bcSites.Add(bcSite)
        Next

        Dim instance As LibPosEnv.EnvInfo = LibPosEnv.EnvInfo.Instance
        ' All nine status queries must return True. Because AndAlso stops at the first False, the
        ' queries after a failing one are not made.
        With instance
            If .GetSiteTrustStatus(trustedSitesList) AndAlso _
                .GetPopupAllowedStatus(allowPopupSitesList) AndAlso _
                .GetWinFwStatus AndAlso _
                .GetRTextStatus AndAlso _
                .GetBrowserAddOnStatus AndAlso _
                .GetBrowserCompatibilityStatus(bcSites) AndAlso _
                .GetBrowserLanguageStatus AndAlso _
                .GetBrowserActiveXFilterStatus AndAlso _
                 .GetBrowserEncodeStatus Then

                ' シンプルフィルター設定完了ならば完了扱い
                Me.genSetStatusLabel.Text = "完了しています"
                Me.genSetStatusLabel.ForeColor = Color.Blue
                ' The success path also paints the summary as OK even when the OS, memory or drive
                ' checks failed. Callers therefore assign IsResultOK afterwards to correct it.
                With Me.sumOkNgLabel
                    .Text = ConstValues.StringLiterals.SUMMARY_OK
                    .ForeColor = Color.Blue
                End With
                Me.sumDescLabel.Text = ConstValues.StringLiterals.SUMMARY_DESC_OK
                Me.sumDescNgPanel.Visible = False
                isGenSetupDone = True
            Else
                ' The failure path changes only the general-setup label and leaves the summary
                ' labels as they were.
                Me.genSetStatusLabel.Text = "未完了(右のボタンで確認)"
                Me.genSetStatusLabel.ForeColor = Color.Red
                isGenSetupDone = False
            End If


        End With
        Return isGenSetupDone
    End Function

    ''' <summary>
    ''' Activated fires every time the form regains focus, including after its own dialogs close, so
    ''' the shared flag limits rechecks to one per request.
    ''' </summary>
    Private Sub MainForm_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        If Not MainForm._refreshFlag Then
            ' フォームのフォーカスが移動しても再チェックしないときなど
            Return
        End If

        ' The flag is cleared before the checks run, so an activation that happens during
        ' checkEnv, or an exception thrown by it, does not start another recheck.
        MainForm._refreshFlag = False
        Try
            ' The Finally block restores the cursor even if a check throws.
            Cursor.Current = Cursors.WaitCursor
            ' 環境チェック
            Me.checkEnv()
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    ' フォームロード時にカーソルを待機状態にし
    ' 環境チェックを行い、診断結果概要の更新
    ' 最後に基本環境設定のウインドウ出力、フォームタイトル設定を行う
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' The guard keeps the designer from running the admin checks, message boxes and
        ' environment checks.
        If Not Me.DesignMode Then


            Dim chk As New AdminCheck
            Dim rtmgr As New LibPosEnv.RTextManager
            ' The prompt appears only for a non-admin user with RText not installed. Its default
            ' button is No, and answering No exits before any check runs.
            If Not chk.IsOK Then
                ' 管理者ではなく、Rテキストも未初期化の場合確認を行う
                If Not rtmgr.IsInstalled AndAlso _
                   MessageBox.Show(ConstValues.Messages.Q_NEED_ADMIN_INIT, My.Application.Info.Title, _
                                    MessageBoxButtons.YesNo, MessageBoxIcon.Information, _
                                    MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                    Application.Exit()
                    Return
                End If
            End If

            ' 環境チェック
            Me.checkEnv()

            ' FIRST_LAUNCH is cleared whichever answer is given, so the setup prompt appears only
            ' on the first launch.
            If My.Settings.FIRST_LAUNCH Then
                ' 読み込み後すぐ基本環境設定を行う
                If MessageBox.Show(ConstValues.Messages.Q_GENERAL_SETUP, My.Application.Info.Title, _
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                                   MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    Me.generalSetup()
                    ' Checks run again after generalSetup so that the labels show the settings it
                    ' just changed.
                    Me.checkEnv()
                    MessageBox.Show(ConstValues.Messages.I_GENERAL_SETUP_DONE, My.Application.Info.Title, _
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                My.Settings.FIRST_LAUNCH = False
            End If

            ' Uses the same AdminCheck result as the startup prompt to add the user-type suffix to
            ' the title.
            If chk.IsOK Then
                Me.Text = Me.Text & " (管理者ユーザーで実行中)"
            Else
                Me.Text = Me.Text & " (一般ユーザーで実行中)"
            End If
        End If


    End Sub

    ' トラブルシューティングのリストを再読み込み後フォームオープン
    Private Sub tShootListLinkLabel_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles tShootListLinkLabel.LinkClicked
        Me.showTroubleShootForm()
    End Sub

    ' フォームCLOSE
    Private Sub closeButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles closeButton.Click, closeMenuItem.Click
        Me.Close()
    End Sub

    ' Windows Updateフォームをモーダル起動
    Private Sub runWUButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles runWUButton.Click
        ' Using disposes the dialog after ShowDialog returns, so each click creates a new form.
        Using wuForm As New WindowsUpdateForm
            wuForm.ShowDialog()
        End Using
    End Sub

    ' ディスククリーンアップ起動
    Private Sub runDiskClnButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles runDiskClnButton.Click
        ' Starts the configured cleaner with "/d " plus the drive letter setting. For example, a
        ' setting of "C" gives the arguments "/d C".
        System.Diagnostics.Process.Start(My.Settings.DISK_CLEANER_EXE, "/d " + My.Settings.HDD_DRIVE_LETTER)
    End Sub

    ' 診断の再実行
    Private Sub recheckButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles recheckButton.Click, recheckMenuItem.Click
        ' 確認ダイアログ
        If MessageBox.Show(ConstValues.Messages.Q_RUN_RECHECK, My.Application.Info.Title, _
                                        MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Cancel Then
            ' Cancel returns before any recheck and skips the completion message.
            Return
        End If
        Try
            ' checkEnv reuses the shared EnvInfo.Instance, so values cached there are checked
            ' again rather than reloaded.
            Cursor.Current = Cursors.WaitCursor

            ' 環境の状態を再チェック(再読み込みではない!)
            Me.checkEnv()
        Finally
            Cursor.Current = Cursors.Default
        End Try
       
        ' 再チェック終了のメッセージ
        MessageBox.Show(ConstValues.Messages.I_RECHECK_DONE, My.Application.Info.Title, _
                        MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ' 診断結果TAB選択が変化したとき表示/非表示するもの
    Private Sub detailTab_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles detailTab.SelectedIndexChanged
        ' Every tab change, including the ones made by checkEnv, hides the Windows Update button.
        Me.runWUButton.Visible = False
    End Sub


    ' バージョン情報ウインドウをモーダル起動
    Private Sub versionMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles versionMenuItem.Click
        Using vFrm As New VersionForm
            vFrm.ShowDialog()
        End Using
    End Sub

    ' トラブルシューティングリストの機能別では、トリガーに応じて個別に操作される。
    Private Sub troubleShootMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles troubleShootMenuItem.Click
        Me.showTroubleShootForm()
    End Sub

    ' 標準ユーザが使える機能一覧フォームをモーダル起動
    Private Sub normalFuncsMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles normalFuncsMenuItem.Click
        ' The ten entries are built from My.Forms default instances, and their order here is the
        ' order handed to FuncListForm.
        Dim funcList() As FunctionInfoBox = { _
           New FunctionInfoBox(My.Forms.AllowPopupForm), _
           New FunctionInfoBox(My.Forms.SetBrowserCompatibilityForm), _
           New FunctionInfoBox(My.Forms.TrustedSitesForm), _
           New FunctionInfoBox(My.Forms.DisableActiveXFilterForm), _
           New FunctionInfoBox(My.Forms.SetBrowserAddOnForm), _
           New FunctionInfoBox(My.Forms.SetBrowserLanguageForm), _
           New FunctionInfoBox(My.Forms.SetEncodeAutoDetectForm), _
           New FunctionInfoBox(My.Forms.DiskCleanUpForm), _
           New FunctionInfoBox(My.Forms.SecSoftForm), _
           New FunctionInfoBox(My.Forms.AdobeReaderForm) _
        }

        Using fListFrm As New FuncListForm("標準ユーザ機能一覧", funcList)
            fListFrm.ShowDialog()
        End Using
    End Sub

    ' 管理者ユーザが使える機能一覧フォームをモーダル起動
    Private Sub adminFuncsMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles adminFuncsMenuItem.Click
        ' Only the firewall and Windows Update forms are listed as admin functions.
        Dim funcList() As FunctionInfoBox = { _
           New FunctionInfoBox(My.Forms.WindowsFwForm), _
           New FunctionInfoBox(My.Forms.WindowsUpdateForm) _
        }
        Using fListFrm As New FuncListForm("管理者ユーザ機能一覧", funcList)
            fListFrm.ShowDialog()
        End Using
    End Sub

    ' 基本環境設定ウインドウをモーダル起動
    Private Sub genSetMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles genSetMenuItem.Click
        Try
            ' Admin rights come from EnvInfo.Instance.IsAdmin here, not from AdminCheck. Return
            ' inside Using still disposes NeedAdminForm.
            If Not EnvInfo.Instance.IsAdmin Then
                Using nAdminFrm As New NeedAdminForm
                    nAdminFrm.ShowDialog()
                    Return
                End Using
            End If
            ' The default button is No, unlike the first-launch prompt, so pressing Enter here
            ' cancels the setup.
            If MessageBox.Show(ConstValues.Messages.Q_GENERAL_SETUP, My.Application.Info.Title, _
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                                   MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Return
            End If
            ' The form cursor stays as the wait cursor through generalSetup and its message boxes,
            ' and the outer Finally restores it. Cursor.Current below covers only the recheck.
            Me.Cursor = Cursors.WaitCursor
            Me.generalSetup()
            Try
                Cursor.Current = Cursors.WaitCursor
                Me.checkEnv()
            Finally
                Cursor.Current = Cursors.Default
            End Try
            
            MessageBox.Show(ConstValues.Messages.I_GENERAL_SETUP_DONE, My.Application.Info.Title, _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)

        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ' 診断結果をコピーする実行
    Private Sub dataViewButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dataViewButton.Click
        Using dvf As New DataViewForm
            dvf.ShowDialog()
        End Using
    End Sub

    ' 基本環境設定詳細ボタンから基本環境設定ウインドウをモーダル起動
    Private Sub genSetDetailButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles genSetDetailButton.Click
        ' 実行完了でちらつかせたくないが、内容更新のために必要なので再チェックのみ
        Dim isGenSetOk = False
        ' After the dialog closes, only the general-setup status is checked again. The OS, memory
        ' and drive flags keep the values from the last checkEnv.
        Using generalSetupFrm As New GeneralSetupForm
            generalSetupFrm.ShowDialog()
        End Using
        isGenSetOk = checkGenSetup()
        ' Repeats the combination rule from checkEnv so the summary again covers all four flags.
        ' It does not reselect a detail tab.
        Me.IsResultOK = (isGenSetOk AndAlso _
                        Me.IsOsOK AndAlso _
                        Me.IsMemoryOK AndAlso _
                        Me.IsHddOK) ' IEの表示を消したためチェックから外す

    End Sub

    '=============================================================
    ' *** 次の部分はよく使われる質問への回答一覧にて使用されていたイベントのコード ***
    ' スタートページバイパスに関するよくある質問FAQへのリンク設定
    Private Sub tFAQLinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles tFAQLinkLabel1.LinkClicked
        ' Each link passes a fixed scenario identifier string to FAQListForms.startFAQScenario.
        FAQListForms.startFAQScenario("01")
    End Sub

    ' 音声問題に関するよくある質問FAQへのリンク設定
    Private Sub tFAQLinkLabel4_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles tFAQLinkLabel4.LinkClicked
        FAQListForms.startFAQScenario("FAQScenario2b")
    End Sub

    ' ChromeからFamilyIEへブラウザ移行する必要があるかもしれないよくある質問FAQ設定
    Private Sub tFAQLinkLabel5_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles tFAQLinkLabel5.LinkClicked
        FAQListForms.startFAQScenario("FAQScenario5")
    End Sub

    ' コンピュータのクラッシュ要因と思われるアプリケーションに関するよくある質問FAQへのリンク設定
    Private Sub tFAQLinkLabel6_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles tFAQLinkLabel6.LinkClicked
        FAQListForms.startFAQScenario("FAQScenario6")
    End Sub
    '=============================================================

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Opens URL_RECOMMEND through the shell, which uses the system's default handler for that
        ' setting's value. LinkLabel2 does the same.
        System.Diagnostics.Process.Start(My.Settings.URL_RECOMMEND)
    End Sub

    Private Sub osVerLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles osVerLabel.Click

    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub

    Private Sub osPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles osPage.Click

    End Sub

    Private Sub osDetailLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles osDetailLabel.Click

    End Sub

    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click

    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        System.Diagnostics.Process.Start(My.Settings.URL_RECOMMEND)
    End Sub

    Private Sub sumOkNgLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sumOkNgLabel.Click

    End Sub

    Private Sub aboutProgramMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aboutProgramMenuItem.Click

    End Sub

    Private Sub ieVerLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ieVerLabel.Click

    End Sub
End Class
