''' <summary>
''' 動作環境のチェックを行うためのシングルトンクラス
''' </summary>
Public Class EnvInfo

    ''' <summary>
    ''' Holds the one object handed out by Instance; Recheck replaces it, so this field is the only
    ''' place the current set of checks lives.
    ''' </summary>
    Private Shared _instance As EnvInfo
    ''' <summary>
    ''' The field initializers create each check object when an EnvInfo is constructed, so one set
    ''' exists per instance, and the properties below return those same objects until Recheck builds
    ''' a new instance.
    ''' </summary>
    Private _adminC As AdminCheck = New AdminCheck
    Private _osC As OSCheck = New OSCheck
    Private _memC As MemoryCheck = New MemoryCheck
    Private _hddC As HDDCheck = New HDDCheck
    Private _ieC As IECheck = New IECheck
    Private _cpuC As CPUCheck = New CPUCheck
    Private _pcC As PcModelCheck = New PcModelCheck

    ''' <summary>
    ''' Built once, when the class is first used, from the current user's desktop folder plus the
    ''' log file name; as a public shared field, any code can reassign it.
    ''' </summary>
    Public Shared LOG_PATH As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory) + "\ユーザサポートツール起動ログ.log"

    ''' <summary>
    ''' Private, so objects come only from Instance or Recheck.
    ''' </summary>
    Private Sub New()
    End Sub

    Public Shared ReadOnly Property Instance() As EnvInfo
        Get
            ' Creates the object on first access; later calls return the cached one, so the check
            ' objects held in its fields are not re-created.
            If _instance Is Nothing Then
                _instance = New EnvInfo
            End If
            Return _instance
        End Get
    End Property

    Public ReadOnly Property IsAdmin() As Boolean
        Get
            ' Unlike the other properties, this returns the admin check's result rather than the
            ' check object itself.
            Return _adminC.IsOK
        End Get
    End Property

    Public ReadOnly Property OS() As OSCheck
        Get
            Return _osC
        End Get
    End Property

    Public ReadOnly Property Memory() As MemoryCheck
        Get
            Return _memC
        End Get
    End Property

    Public ReadOnly Property HDD() As HDDCheck
        Get
            Return _hddC
        End Get
    End Property

    Public ReadOnly Property IE() As IECheck
        Get
            Return _ieC
        End Get
    End Property

    Public ReadOnly Property CPU() As CPUCheck
        Get
            Return _cpuC
        End Get
    End Property

    Public ReadOnly Property PcModel() As PcModelCheck
        Get
            Return _pcC
        End Get
    End Property

    ''' <summary>
    ''' 動作環境の再チェックを行う
    ''' </summary>
    ''' <remarks>最初の一回だけチェックを行う他のコンポーネントには行わない</remarks>
    Public Sub Recheck()
        ' Only the shared reference is replaced; the object Recheck is called on keeps its old
        ' check objects, so callers must read Instance again to see new results.
        _instance = New EnvInfo
        Return
    End Sub

    ''' <summary>
    ''' 指定したWEBサイトの信頼済みサイト登録状況を返す
    ''' </summary>
    ''' <param name="listOfSites">サイトのアドレスのリスト</param>
    Public Function GetSiteTrustStatus(ByVal listOfSites As List(Of String)) As Boolean
        ' Receives the ByRef result text, which this overload discards.
        Dim s As String = String.Empty
        ' A new checker is built on every call, so site statuses are never cached the way the
        ' check objects in the fields are.
        Dim chk As TrustSites = New TrustSites()
        Return chk.GetStatus(listOfSites, s)
    End Function

    ''' <summary>
    ''' 指定したWEBサイトの信頼済みサイト登録状況を返す
    ''' </summary>
    ''' <param name="listOfSites">サイトのアドレスのリスト</param>
    ''' <param name="outResultStr">レジストリデータ取得結果</param>
    Public Function GetSiteTrustStatus(ByVal listOfSites As List(Of String), ByRef outResultStr As String) As Boolean
        Dim chk As TrustSites = New TrustSites()
        Return chk.GetStatus(listOfSites, outResultStr)
    End Function

    ''' <summary>
    ''' 指定したWEBサイトのポップアップブロック除外状況を返す
    ''' </summary>
    Public Function GetPopupAllowedStatus(ByVal listOfSites As List(Of String)) As Boolean
        ' Same pattern as GetSiteTrustStatus: a throwaway result string and a fresh checker on
        ' each call.
        Dim s As String = String.Empty
        Dim chk As AllowPopup = New AllowPopup()
        Return chk.GetStatus(listOfSites, s)
    End Function

    Public Function GetPopupAllowedStatus(ByVal listOfSites As List(Of String), ByRef outResultStr As String) As Boolean
        Dim chk As AllowPopup = New AllowPopup()
        Return chk.GetStatus(listOfSites, outResultStr)
    End Function

    ''' <summary>
    ''' 指定したWEBサイトの互換表示設定状況を返す
    ''' </summary>
    Public Function GetBrowserCompatibilityStatus(ByVal listOfSites As List(Of String)) As Boolean
        Dim s As String = String.Empty
        ' Delegates to the two-argument overload, which is the only place the checker is created.
        Return GetBrowserCompatibilityStatus(listOfSites, s)
    End Function

    Public Function GetBrowserCompatibilityStatus(ByVal listOfSites As List(Of String), ByRef outResultStr As String) As Boolean
        Dim chk As SetBrowserCompatibility = New SetBrowserCompatibility()
        Return chk.GetStatus(listOfSites, outResultStr)
    End Function

    ''' <summary>
    ''' ActiveXフィルター状況が返す
    ''' </summary>
    Public Function GetBrowserActiveXFilterStatus() As Boolean
        Dim s As String = String.Empty
        ' The one-argument overload does the work; this one only discards the result text.
        Return GetBrowserActiveXFilterStatus(s)
    End Function

    Public Function GetBrowserActiveXFilterStatus(ByRef outResultStr As String) As Boolean
        Dim chk As ActiveXFilter = New ActiveXFilter()
        Return chk.GetStatus(outResultStr)
    End Function

    ''' <summary>
    ''' ブラウザ拡張機能の有効状況を返す
    ''' </summary>
    Public Function GetBrowserAddOnStatus() As Boolean
        Dim s As String = String.Empty
        Return GetBrowserAddOnStatus(s)
    End Function

    Public Function GetBrowserAddOnStatus(ByRef outResultStr As String) As Boolean
        Dim chk As SetBrowserAddOn = New SetBrowserAddOn()
        Return chk.GetStatus(outResultStr)
    End Function

    ''' <summary>
    ''' ブラウザの言語設定状況を返す
    ''' </summary>
    Public Function GetBrowserLanguageStatus(ByRef outResultStr As String) As Boolean
        ' Both the Boolean and outResultStr come straight from the checker; this method adds no
        ' logic of its own.
        Dim chk As SetBrowserLanguage = New SetBrowserLanguage()
        Return chk.GetStatus(outResultStr)
    End Function

    Public Function GetBrowserLanguageStatus() As Boolean
        Dim s As String = String.Empty
        Return GetBrowserLanguageStatus(s)
    End Function

    ''' <summary>
    ''' Windows Media Playerのファイル関連付け状況を返す
    ''' </summary>
    Public Function GetWmpFileAssocStatus(ByRef outResultStr As String) As Boolean
        ' A fresh WmpAssociation on each call, so each call reads the current state again.
        Dim chk As WmpAssociation = New WmpAssociation()
        Return chk.GetStatus(outResultStr)
    End Function

    Public Function GetWmpFileAssocStatus() As Boolean
        Dim s As String = String.Empty
        Return GetWmpFileAssocStatus(s)
    End Function

    ''' <summary>
    ''' ブラウザの文字コード設定状況を返す
    ''' </summary>
    Public Function GetBrowserEncodeStatus(ByRef outResultStr As String) As Boolean
        Dim chk As SetBrowserEncodeAuto = New SetBrowserEncodeAuto()
        Return chk.GetStatus(outResultStr)
    End Function

    Public Function GetBrowserEncodeStatus() As Boolean
        Dim s As String = String.Empty
        Return GetBrowserEncodeStatus(s)
    End Function

    ''' <summary>
    ''' ブラウザアドオンの表示フレームを返す
    ''' </summary>
    Public Function GetBrowserAddOnList(ByRef outResultStr As String) As Boolean
        ' Both the Boolean and the text are whatever ListBrowserAddOn.GetStatus produces; this
        ' method only creates the object and forwards the call.
        Dim cls As ListBrowserAddOn = New ListBrowserAddOn()
        Return cls.GetStatus(outResultStr)
    End Function

    ''' <summary>
    ''' Windowsファイアーウォールで実行中のアプリケーションが許可されているか確認する
    ''' </summary>
    Public Function GetWinFwStatus() As Boolean
        Dim cls As FWAuthorization = New FWAuthorization()
        ' Passes the file path of the process's entry executable, so the answer concerns the
        ' running application rather than this library's own assembly.
        Return cls.IsAuthorized(System.Reflection.Assembly.GetEntryAssembly().Location)
    End Function

    ''' <summary>
    ''' r_text.ocxを起動してインストール状況を取得する
    ''' </summary>
    Public Function GetRTextStatus() As Boolean
        ' A new manager on each call, so every call queries the installation again.
        Dim rtext As RTextManager = New RTextManager()
        Return rtext.IsInstalled()
    End Function
End Class
