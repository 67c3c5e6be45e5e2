Imports System.Collections.ObjectModel

Namespace My
    Partial Friend Class MyApplication
        ''' <summary>
        ''' Keeps this application's license state: the license file, the machine's network
        ''' addresses and the exchanges with the license server, all alongside the splash screen.
        ''' ReadFile decrypts the license file into _ssgLic and WriteFile encrypts it back, with
        ''' EncryptString and DecryptString both deriving their key and IV from the same password
        ''' and salt. GetCurrentMacAddress fills _currentMacAddress, which Activation reads, while
        ''' GetLicenseInfo and Authentication send the address held in _ssgLic, so the matching
        ''' loader must run before each of them. The message helpers and the file methods read
        ''' _ssform, which is only set when Startup runs.
        ''' </summary>
        Private Const FILE_NAME As String = "ssg.lic"       'ライセンス情報ファイル
        Private Const PASS_WORD As String = "YOUR_PASSWORD"    '暗号化、復号化に使用するPassword
        Private Const ACTIV_URL As String = "http://license.example/Activation.php"      'アクティベーション情報アップロードURL
        Private Const AUTHE_URL As String = "http://license.example/Authentication.php"   '認証URL
        Private Const LICEN_URL As String = "http://license.example/LicenseInfo.php"      '情報取得URL

        ''' <summary>
        ''' In-memory copy of the license file, one field per "Key:value" line, filled by ReadFile
        ''' and written out by WriteFile.
        ''' </summary>
        Private Structure SsgLic    'ライセンス情報構造体
            Public Network As String
            Public MacAddress As String
            Public LimitDate As String
            Public AuthDate As String
        End Structure

        ''' <summary>
        ''' Assigned in MyApplication_Startup, so any message box or file call made before Startup
        ''' throws a NullReferenceException.
        ''' </summary>
        Private _ssform As SplashForm 'スプラッシュスクリーンのフォーム　SetMessageメソッドを呼ぶためのもの
        ''' <summary>
        ''' Only ever appended to, so calling GetCurrentMacAddress twice lists each address twice.
        ''' </summary>
        Public _currentMacAddress As New List(Of String)
        Private _ssgLic As SsgLic

        '開始直後に実行されるコード
        Protected Overrides Function OnInitialize(ByVal commandLineArgs As ReadOnlyCollection(Of String)) As Boolean
            'スプラッシュスクリーンの最低表示時間を設定する
            Me.MinimumSplashScreenDisplayTime = CInt(1000)
            ' Setting the minimum time before the base call makes the splash stay up at least one
            ' second even when startup finishes sooner.
            Return MyBase.OnInitialize(commandLineArgs)
        End Function

#Region "■■■■■■■■■■　メッセージボックス　■■■■■■■■■■"
        Private Sub ShowInfoMessage(ByVal msg As String)
            MessageBox.Show(msg _
                    , _ssform.ProductName _
                    , MessageBoxButtons.OK _
                    , MessageBoxIcon.Information _
                    , MessageBoxDefaultButton.Button1 _
                    , MessageBoxOptions.DefaultDesktopOnly)
        End Sub

        Private Sub ShowErrorMessage(ByVal msg As String)
            MessageBox.Show(msg _
                    , _ssform.ProductName _
                    , MessageBoxButtons.OK _
                    , MessageBoxIcon.Error _
                    , MessageBoxDefaultButton.Button1 _
                    , MessageBoxOptions.DefaultDesktopOnly)
        End Sub
        ''' <summary>
        ''' Button2 is the default, so pressing Enter answers No.
        ''' </summary>
        Private Function ShowMessageDialog(ByVal msg As String) As System.Windows.Forms.DialogResult
            Return MessageBox.Show(msg _
                    , _ssform.ProductName _
                    , MessageBoxButtons.YesNo _
                    , MessageBoxIcon.Question _
                    , MessageBoxDefaultButton.Button2 _
                    , MessageBoxOptions.DefaultDesktopOnly)
        End Function

#End Region

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' The cast fails if the configured splash screen is not a SplashForm.
            _ssform = CType(Me.SplashScreen, SplashForm)
            _ssform.SetMessage("ライセンス認証中...")

            '初期起動
            _ssform.SetMessage("ただいま起動中です。" & ControlChars.CrLf & "しばらくお待ちください。")

            ' Pauses half a second so the second message can be read before startup goes on.
            System.Threading.Thread.Sleep(500)

        End Sub


#Region "■■■■■■■■■■　暗号化関連　■■■■■■■■■■"
        '暗号化
        Private Function EncryptString(ByVal sourceString As String) As String
            Dim rjndl As New System.Security.Cryptography.RijndaelManaged()

            '共有鍵を元に鍵と初期化ベクタを作成する
            Dim key As Byte()
            Dim iv As Byte()
            key = Nothing
            iv = Nothing
            ' KeySize and BlockSize keep the RijndaelManaged defaults of 256 and 128 bits, which
            ' gives a 32-byte key and a 16-byte IV.
            GenerateKeyFromPassword(PASS_WORD, rjndl.KeySize, key, rjndl.BlockSize, iv)
            rjndl.Key = key
            rjndl.IV = iv

            ' Ciphertext depends only on these bytes, because the key and IV are the same on every
            ' call, so equal text always encrypts to the same Base64.
            Dim strBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(sourceString)

            Dim enc As System.Security.Cryptography.ICryptoTransform = rjndl.CreateEncryptor()
            ' TransformFinalBlock pads the last block, so the output is always a whole number of
            ' 16-byte blocks.
            Dim encBytes As Byte() = enc.TransformFinalBlock(strBytes, 0, strBytes.Length)
            enc.Dispose()
            Return System.Convert.ToBase64String(encBytes)
        End Function

        '複号化
        Private Function DecryptString(ByVal sourceString As String) As String
            ' Rijndaelアルゴリズムを使用するオブジェクトを作成する
            Dim rjndl As New System.Security.Cryptography.RijndaelManaged()

            '共有鍵を元に鍵と初期化ベクタを作成する
            Dim key As Byte()
            Dim iv As Byte()
            key = Nothing
            iv = Nothing
            ' Must derive exactly as EncryptString does, or the final block fails its padding
            ' check and an exception is thrown.
            GenerateKeyFromPassword(PASS_WORD, rjndl.KeySize, key, rjndl.BlockSize, iv)

            rjndl.Key = key
            rjndl.IV = iv


            '文字列をバイト型配列に戻す
            Dim strBytes As Byte() = System.Convert.FromBase64String(sourceString)

            '対称復号化オブジェクトの作成
            Dim dec As System.Security.Cryptography.ICryptoTransform = rjndl.CreateDecryptor()
            '復号する
            Dim decBytes() As Byte = dec.TransformFinalBlock(strBytes, 0, strBytes.Length)
            '閉じる
            dec.Dispose()
            '文字列に戻す
            Return System.Text.Encoding.UTF8.GetString(decBytes)
        End Function

        'パスワードから共有鍵と初期化ベクタを生成する
        Private Sub GenerateKeyFromPassword(ByVal password As String, ByVal keySize As Integer, ByRef key As Byte(), ByVal blockSize As Integer, ByRef iv As Byte())
            'Saltを決定する
            Dim salt As Byte() = System.Text.Encoding.UTF8.GetBytes("saltは必ず8バイト以上")
            'Rfc2898DeriveBytesオブジェクトを作成する
            Dim deriveBytes As New System.Security.Cryptography.Rfc2898DeriveBytes(password, salt)
            '反復処理回数を指定する デフォルトで1000回
            deriveBytes.IterationCount = 1000
            'キーを作成する
            key = deriveBytes.GetBytes(keySize \ 8)
            'IVを作成する
            iv = deriveBytes.GetBytes(blockSize \ 8)
        End Sub
#End Region

#Region "■■■■■■■■■■　ファイル関連　■■■■■■■■■■"
        Private Function ReadFile() As Boolean

            Dim s As System.IO.StreamReader

            Try
                ' Uses its own literal file name rather than FILE_NAME.
                s = New System.IO.StreamReader(_ssform.GetStartupPath() & "\ssg.lic", System.Text.Encoding.GetEncoding("shift_jis"))
                Dim mytext As String = DecryptString(s.ReadToEnd())
                ' Lines were written with CrLf, so splitting on Cr leaves a leading Lf on every
                ' line after the first, and Trim removes it.
                Dim line() As String = mytext.Split(ControlChars.Cr)
                Dim i As Integer
                Dim param() As String

                s.Close()

                ' A trailing empty line matches no key and is ignored, while a line with no colon
                ' makes param(1) throw and the method return False.
                For i = 0 To line.Length - 1
                    param = line(i).Split(":"c)
                    ' Values are cut at their first colon, so a value containing a colon keeps
                    ' only its first part, and fields already set before a failure keep their new
                    ' values.
                    Select Case param(0).Trim()
                        Case "Network"
                            _ssgLic.Network = param(1).Trim()
                        Case "MacAddress"
                            _ssgLic.MacAddress = param(1).Trim()
                        Case "LimitDate"
                            _ssgLic.LimitDate = param(1).Trim()
                        Case "AuthDate"
                            _ssgLic.AuthDate = param(1).Trim()
                    End Select
                Next

            Catch ex As Exception
                Return False
            End Try

            Return True

        End Function

        Private Sub WriteFile()
            ' Passing False overwrites the whole file; the content is Base64, so the Shift_JIS
            ' encoding leaves it unchanged.
            Dim s As New System.IO.StreamWriter(_ssform.GetStartupPath() & "\ssg.lic", False, System.Text.Encoding.GetEncoding("shift_jis"))
            ' Each entry ends with CrLf, the format that ReadFile splits and trims back apart.
            Dim org As String = "Network:" & _ssgLic.Network & ControlChars.CrLf
            org = org & "MacAddress:" & _ssgLic.MacAddress & ControlChars.CrLf
            org = org & "LimitDate:" & _ssgLic.LimitDate & ControlChars.CrLf
            org = org & "AuthDate:" & _ssgLic.AuthDate & ControlChars.CrLf
            s.Write(EncryptString(org))
            s.Close()
        End Sub

#End Region

#Region "■■■■■■■■■■　ライセンス関連　■■■■■■■■■■"
        Private Sub GetCurrentMacAddress()
            Dim nics() As System.Net.NetworkInformation.NetworkInterface
            nics = System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()

            Dim nic As System.Net.NetworkInformation.NetworkInterface
            For Each nic In nics
                ' Only interfaces that are up are added, in the order the system reports them, and
                ' an interface with no hardware address adds an empty string.
                If nic.OperationalStatus = System.Net.NetworkInformation.OperationalStatus.Up Then
                    _currentMacAddress.Add(nic.GetPhysicalAddress.ToString)
                End If
            Next
        End Sub

        ''' <summary>
        ''' アクティベーション
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function Activation() As Boolean
            Dim ret As Boolean = False
            Dim pm As New System.Collections.Specialized.NameValueCollection()

            '引数を追加
            pm.Add("macaddress", _currentMacAddress(0))
            pm.Add("computer", My.Computer.Name)
            ' Reads from the default instance of the activation form, so the user's input must
            ' already be in it.
            pm.Add("owner", frmActivation.txtOwner.Text)
            pm.Add("tanto", frmActivation.txtTanto.Text)
            pm.Add("tel", frmActivation.txtTel.Text)
            pm.Add("email", frmActivation.txtEmail.Text)

            Try
                Dim resBody As String
                Dim resData() As Byte = Nothing
                Using wc As New System.Net.WebClient()
                    ' UploadValues sends the collection as a form-encoded POST and blocks until
                    ' the server answers.
                    resData = wc.UploadValues(ACTIV_URL, pm)
                End Using
                resBody = System.Text.Encoding.UTF8.GetString(resData)

                ' Only the exact body "OK" counts; surrounding whitespace or any other text gives
                ' False, as does any exception.
                If resBody = "OK" Then
                    ret = True
                End If
            Catch ex As Exception

            End Try

            Return ret

        End Function

        ''' <summary>
        ''' ライセンス情報取得
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function GetLicenseInfo() As String
            ' Stays empty when the request fails, so callers cannot tell a failed request from an
            ' empty reply.
            Dim ret As String = String.Empty
            Dim pm As New System.Collections.Specialized.NameValueCollection()

            '引数を追加
            pm.Add("macaddress", _ssgLic.MacAddress)
            Try
                Dim resData() As Byte = Nothing
                Using wc As New System.Net.WebClient()
                    resData = wc.UploadValues(LICEN_URL, pm)
                End Using
                ret = System.Text.Encoding.UTF8.GetString(resData)
            Catch ex As Exception
            End Try

            Return ret

        End Function

        ''' <summary>
        ''' 認証
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Function Authentication() As Boolean
            Dim ret As Boolean = False
            Dim pm As New System.Collections.Specialized.NameValueCollection()

            '引数を追加
            pm.Add("macaddress", _ssgLic.MacAddress)
            Try
                Dim resBody As String
                Dim resData() As Byte = Nothing
                Using wc As New System.Net.WebClient()
                    resData = wc.UploadValues(AUTHE_URL, pm)
                End Using
                resBody = System.Text.Encoding.UTF8.GetString(resData)
                ' Uses the same exact "OK" test as Activation, and network errors likewise give
                ' False.
                If resBody = "OK" Then
                    ret = True
                End If
            Catch ex As Exception
            End Try

            Return ret

        End Function

#End Region


    End Class
End Namespace
