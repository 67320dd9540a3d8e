' Applies the R_text2 install steps through Prerequisite after up to two confirmations, and
' records that an install happened in this process. The run button is disabled for users who fail
' AdminCheck.
Imports HelpDesk.ConstValues
Imports LibPosEnv

Public Class RTextInstForm
    Inherits TroubleShootBase

    ''' <summary>このプロセス中にR_text2のインストールが実行されたかどうかのフラグ</summary>
    Private Shared _isExecuted As Boolean = False
    ''' <summary>
    ''' Backed by a Shared field, so every instance sees one value for the whole process, including
    ''' the default form instance that RTextUnInstForm reads.
    ''' </summary>
    Public Property IsExecuted As Boolean
        Get
            Return RTextInstForm._isExecuted
        End Get
        Set(ByVal value As Boolean)
            RTextInstForm._isExecuted = value
        End Set
    End Property

    Protected Overrides Sub execute()
        MyBase.execute()

        Dim prereq As Prerequisite
        Dim manager = New RTextManager()

        ' The overwrite prompt appears only when both checks pass. Its default button is No, and
        ' answering No ends the run before the install question.
        If (manager.IsInstalled() AndAlso manager.IsCacheExist() AndAlso MessageBox.Show( _
                Messages.Q_OVERWRITE_RTEXT, My.Application.Info.Title, _
                MessageBoxButtons.YesNo, _
                MessageBoxIcon.Question, _
                MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No) Then
            Return
        End If

        If MessageBox.Show(Messages.Q_RUN_INSTALL_R_TEXT, _
            My.Application.Info.Title, _
            MessageBoxButtons.YesNo, _
            MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then

            Return
        End If

        prereq = New Prerequisite()
        prereq.SetEnv()
        prereq.SetCommonEnv()

        MessageBox.Show(Messages.I_INSTALL_DONE, My.Application.Info.Title, _
            MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Set only after the install steps finish; any early return leaves the flag unchanged.
        IsExecuted = True
    End Sub


    Private Sub RTextInstForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ''一般ユーザでの実行の場合
        Dim checker As New AdminCheck()
        If Not checker.IsOK Then
            Me.runButton.Enabled = False
        End If
    End Sub
End Class
