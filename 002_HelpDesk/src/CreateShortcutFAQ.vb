' Creates a desktop shortcut that starts Internet Explorer through kick_ie.vbs in the application
' folder, as one step of the FAQ forms. execute asks for confirmation and calls createShortcut,
' which gets the browser path from getIEPath and passes the paths to the library call. isExecuted
' and isSuccess record the outcome for refreshScreen and refreshNextButton. Option Strict Off is
' what permits the late-bound FullName and Quit calls.
Option Strict Off
Option Explicit On

Imports System.Security
Imports System.IO
Imports System.Windows.Forms.Application

Public Class CreateShortcutFAQ
    Inherits FAQFormBase

#Region "constant"

    Private Const LINK_NAME As String = "管理者権限のある状態でIE起動.lnk"
    Private Const LINK_TEXT As String = "管理者権限でInternet Explorerを起動します"

    Private Const IE_REG_KEY As String = "HKEY_CLASSES_ROOT\Applications\iexplore.exe\shell\open\command"

#End Region

#Region "variable"

    ''' <summary>
    ''' Resolved once per process for the current user's desktop, and the shortcut is written here
    ''' under LINK_NAME.
    ''' </summary>
    Private Shared DESKTOP_DIR As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory)
    Private isSuccess As Boolean = False

#End Region

#Region "public method"
    ''' <summary>
    ''' Resets the outcome flags so that a reused form shows its initial prompt again.
    ''' </summary>
    Public Sub clear()
        Me.isExecuted = False
        Me.isSuccess = False
    End Sub
#End Region

#Region "Protected method"

    Protected Overrides Sub refreshScreen()

        ' Set before the base call so that the base refresh already sees that this step needs
        ' administrator rights.
        IsAdminNeeded = True
        MyBase.refreshScreen()

        If Me.isExecuted And Me.isSuccess Then
            Me.lblMessage.Text = ""
        ElseIf Me.isExecuted Then
            Me.lblMessage.Text = ""
        Else
            Me.lblMessage.Text = "Internet Explorer起動ショートカットの作成を実行してください。"
        End If
    End Sub

    Protected Overrides Sub refreshNextButton()
        MyBase.refreshNextButton()

        ' Captions come from the flags only when neither caption text has been assigned.
        If nextButtonTextAfter Is Nothing AndAlso
           nextButtonTextBefore Is Nothing Then
            If Me.isExecuted And Me.isSuccess Then
                nextButton.Text = "問題が解決していないので問い合わせます"
            ElseIf Me.isExecuted Then
                nextButton.Text = "問題を解決するために問合せます"
            Else
                nextButton.Text = "問題を解決するために問合せます"
            End If
        End If

    End Sub

    Protected Overrides Sub execute()

        MyBase.execute()
        ' The flags are cleared before the question is asked, so answering No leaves the not-run
        ' state without a refresh and with faqResult unchanged.
        Me.isExecuted = False
        Me.isSuccess = False

        Dim result As DialogResult
        result = MessageBox.Show(ConstValues.Messages.Q_RUN_URL_SHORTCUT, My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If result = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Try
            createShortcut()
            Me.isExecuted = True
            Me.isSuccess = True
            Me.faqResult = DialogResult.OK
        Catch ex As SecurityException
            MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.faqResult = DialogResult.Abort
            Exit Sub
        Catch ex As ApplicationException
            MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.faqResult = DialogResult.Abort
            Exit Sub
        End Try

        MessageBox.Show(ConstValues.Messages.I_PROCESS_DONE, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)

        Me.refreshScreen()
    End Sub

#End Region

#Region "Private Method"

    ''' <summary>
    ''' IEへのショートカットを作成する
    ''' </summary>
    ''' <remarks>作成するショートカットを管理者権限で起動するように設定する</remarks>
    Private Sub createShortcut()

        Dim iePath As String = Me.getIEPath()
        Dim linkPath As String = Path.Combine(DESKTOP_DIR, LINK_NAME)
        Dim targetPath As String = Path.Combine(StartupPath, "kick_ie.vbs")
        Dim errMessage As String = String.Empty

        ' A False return becomes an ApplicationException that carries errMessage, which execute
        ' catches and shows.
        Dim isOk As Boolean = LibPosEnv.CreateShortcut.createFileShortcut(linkPath, targetPath, iePath, LINK_TEXT, errMessage)
        If isOk = False Then
            Throw New ApplicationException(errMessage)
        End If

    End Sub

    Private Function getIEPath() As String

        ' Starts an automation object only to read the executable path from FullName.
        Dim applicationObject As Object = CreateObject("InternetExplorer.Application")
        If applicationObject Is Nothing Then
            Return ""
        Else
            Try
                getIEPath = CStr(applicationObject.FullName)
            Finally
                ' Ends the browser that the object started and drops the local reference, whether
                ' or not reading FullName succeeded.
                applicationObject.Quit()
                applicationObject = Nothing
            End Try
        End If
    End Function

#End Region

End Class
