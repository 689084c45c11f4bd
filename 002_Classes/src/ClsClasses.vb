Imports System.Data.SqlClient
Imports System.Net
Imports System.IO
Imports System.Management
Imports System.Text
Imports System.Globalization
Imports System.Data.Common
Imports System.Runtime.InteropServices
Partial Public Class ClsClasses
    ''' <summary>
    ''' Public length of 255 for permission strings; nothing shown here reads it.
    ''' </summary>
    Public PermissionStringLength As Integer = 255
    Dim _costCenterTable As New DataTable
    Dim _mainDataAdapter As SqlDataAdapter
    Dim _commandBuilder As SqlCommandBuilder
    Dim AttendanceTable As New DataTable
    Dim AttendanceAdapter As SqlDataAdapter
    Dim cmdAtt As SqlCommandBuilder
    Dim myCals As Calendar
    ''' <summary>
    ''' Registry-style subkey path kept as a class-level default; no method shown here reads it.
    ''' </summary>
    Dim DataBasePath = "SOFTWARE\Braterix\Common"
    ''' <summary>
    ''' Declares the wininet export that reports the machine's internet connection state; the flags
    ''' and connection name come back through the ByRef arguments.
    ''' </summary>
    Private Declare Auto Function InternetGetConnectedStateEx Lib "wininet.dll" (ByRef lpdwFlags As Integer, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef lpszConnectionName As String, ByVal dwNameLen As Integer, ByVal dwReserved As Integer) As Boolean
    ''' <summary>
    ''' Base address that every GETAPI* method puts in front of its controller path and query
    ''' string.
    ''' </summary>
    Dim WEBAPI As String = "http://api.example/api/"
    Dim OpenOffset As String = "0"
    Dim OpenOffsetFirst As String = "0"
    Dim OpenOffsetSecond As String = "0"
    Dim CloseOffset As String = "0"
    Dim CloseOffsetFirst As String = "0"
    Dim CloseOffsetSecond As String = "0"
    ''' <summary>
    ''' Declared with upper bound 5, so it holds six slots, indexes 0 through 5.
    ''' </summary>
    Dim Obj(5) As Object
    ''' <summary>
    ''' Maps a Hijri month number to its name, in Arabic when currentLanguage equals "ar-Sa" exactly
    ''' and in English otherwise.
    ''' </summary>
    Public Function GetMonthHG(ByVal M As String) As String
        Dim NameMonth As String = ""
        ' Months 1 to 9 match with or without a leading zero, but 10 to 12 match only in two-digit
        ' form. Any other input, such as "13", "" or " 7", falls through both Select blocks, and
        ' the function returns an empty string. For example, "07" and "7" both give Rajab.
        If currentLanguage = "ar-Sa" Then
            Select Case (M)
                Case "01", "1"
                    NameMonth = "محرم"
                Case "02", "2"
                    NameMonth = "صفر"
                Case "03", "3"
                    NameMonth = "ربيع الاول"
                Case "04", "4"
                    NameMonth = "ربيع الثاني"
                Case "05", "5"
                    NameMonth = "جماد الاول"
                Case "06", "6"
                    NameMonth = "جماد الثاني"
                Case "07", "7"
                    NameMonth = "رجب"
                Case "08", "8"
                    NameMonth = "شعبان"
                Case "09", "9"
                    NameMonth = "رمضان"
                Case "10"
                    NameMonth = "شوال"
                Case "11"
                    NameMonth = "ذو القعدة"
                Case "12"
                    NameMonth = "ذو الحجة"
            End Select
        Else
            ' English branch, used for every language value other than "ar-Sa". It has the same
            ' case list, so the same inputs give an empty result.
            Select Case (M)
                Case "01", "1"
                    NameMonth = "Muharram"
                Case "02", "2"
                    NameMonth = "Safar"
                Case "03", "3"
                    NameMonth = "Rabi' I"
                Case "04", "4"
                    NameMonth = "Rabi' II"
                Case "05", "5"
                    NameMonth = "Jumada I"
                Case "06", "6"
                    NameMonth = "Jumada II"
                Case "07", "7"
                    NameMonth = "Rajab"
                Case "08", "8"
                    NameMonth = "Sha'aban"
                Case "09", "9"
                    NameMonth = "Ramadan"
                Case "10"
                    NameMonth = "Shawwal"
                Case "11"
                    NameMonth = "Dhu al-Qi'dah"
                Case "12"
                    NameMonth = "Dhu al-Hijjah"
            End Select
        End If
        Return NameMonth
    End Function
    ''' <summary>
    ''' Gregorian counterpart of GetMonthHG, with the same language test, the same accepted inputs
    ''' ("1" to "9", "01" to "12") and the same empty-string result for anything else. For example,
    ''' "3" gives March or its Arabic name.
    ''' </summary>
    Public Function GetMonthGR(ByVal M As String) As String
        Dim NameMonth As String = ""
        If currentLanguage = "ar-Sa" Then
            Select Case (M)
                Case "01", "1"
                    NameMonth = "يناير"
                Case "02", "2"
                    NameMonth = "فبراير"
                Case "03", "3"
                    NameMonth = "مارس"
                Case "04", "4"
                    NameMonth = "أبريل"
                Case "05", "5"
                    NameMonth = "مايو"
                Case "06", "6"
                    NameMonth = "يونيو"
                Case "07", "7"
                    NameMonth = "يوليو"
                Case "08", "8"
                    NameMonth = "أغسطس"
                Case "09", "9"
                    NameMonth = "سبتمبر"
                Case "10"
                    NameMonth = "أكتوبر"
                Case "11"
                    NameMonth = "نوفمبر"
                Case "12"
                    NameMonth = "ديسمبر"
            End Select
        Else
            Select Case (M)
                Case "01", "1"
                    NameMonth = "January"
                Case "02", "2"
                    NameMonth = "February"
                Case "03", "3"
                    NameMonth = "March"
                Case "04", "4"
                    NameMonth = "April"
                Case "05", "5"
                    NameMonth = "May"
                Case "06", "6"
                    NameMonth = "June"
                Case "07", "7"
                    NameMonth = "July"
                Case "08", "8"
                    NameMonth = "August"
                Case "09", "9"
                    NameMonth = "September"
                Case "10"
                    NameMonth = "October"
                Case "11"
                    NameMonth = "November"
                Case "12"
                    NameMonth = "December"
            End Select
        End If
        Return NameMonth
    End Function
    ''' <summary>
    ''' Appends one line to NoteError_LogFile.txt in the application's startup folder. It declares
    ''' no return value, so callers receive Nothing.
    ''' </summary>
    Function writeDebug(ByVal x As String)
        Dim PathAP As String
        PathAP = Application.StartupPath
        Dim m_path As String = PathAP & "\NoteError_LogFile.txt"

        ' The file is created and its handle disposed straight away, so that the StreamWriter
        ' below can open it for appending.
        If Not File.Exists(m_path) Then
            File.Create(m_path).Dispose()
        End If

        ' The append flag True keeps earlier entries. The writer is closed after each line, so no
        ' handle stays open between calls.
        Dim objWriter As New StreamWriter(m_path, True)
        objWriter.WriteLine(x)
        objWriter.Close()
    End Function
    ''' <summary>
    ''' Builds a GET URL for the SMS gateway and hands it to Process.Start, which opens it through
    ''' the shell's default handler. The function reads no response and returns Nothing.
    ''' </summary>
    Public Function SendMessageResalty(ByVal username As String, ByVal password As String, ByVal msg As String, ByVal sender As String, ByVal numbers As String) As String
        ' Only msg is percent-escaped, and the empty-string concatenation turns a Nothing message
        ' into "". The credentials, numbers and sender are inserted exactly as passed in.
        Dim str As String = ("http://www.resalty.net/api/sendSMS.php?userid=" & username & "&password=" & password & "&router=2&to=" & numbers & "&msg=" & Uri.EscapeDataString(msg & "") & "&sender=" & sender & "&encoding=utf-8")
        Process.Start(str)

    End Function
    ''' <summary>
    ''' Persists the key number in the user settings. Save writes it to disk, so GetSettingKeyNo
    ''' returns it in later sessions.
    ''' </summary>
    Function SaveSettingKeyNo(ByVal No As String)

        My.Settings.KeyNo = No
        My.Settings.Save()
    End Function
    Function GetSettingKeyNo()
        Return My.Settings.KeyNo


    End Function
    ''' <summary>
    ''' Returns a six-character numeric string.
    ''' </summary>
    Public Function RandProduct() As String
        Dim c As String = ""
        Randomize()

        Dim r1 As New Random
        ' Random.Next excludes its upper bound, so each value is a nine-digit integer from
        ' 100000000 to 999999998.
        Dim I1 As Double = r1.Next(100000000, 999999999)
        Dim I2 As Double = r1.Next(100000000, 999999999)
        Dim I3 As Double = r1.Next(100000000, 999999999)
        Dim KeyMix As String
        ' The three values are joined as text into 27 digits. Because the first value already has
        ' nine digits, the six characters returned always come from I1 alone. For example,
        ' I1=123456789 gives "123456".
        KeyMix = I1 & I2 & I3


        Return KeyMix.Substring(0, 6)
    End Function
    ''' <summary>
    ''' The GETAPI* methods share one pattern. Each sends a GET request to WEBAPI plus a controller
    ''' path, with its arguments concatenated into the query string without escaping, and returns
    ''' the whole response body as a string. Network or HTTP errors are not caught, so the exception
    ''' from GetResponse reaches the caller.
    ''' </summary>
    Function GETAPIINFORMATIONKEY(ByVal InvoiceNo As String, ByVal InVoiceDate As String, ByVal KeyNo As String, ByVal CPU As String, ByVal MaT As String, ByVal TyP As Integer)
        Dim dateRequest As HttpWebRequest
        dateRequest = HttpWebRequest.Create(WEBAPI & "ActivetionSystem/GetInformationKey?InvoiceNo=" & InvoiceNo & "&" & "InvoiceDate=" & InVoiceDate & "&" & "InvoiceKey=" & KeyNo & "&" & "TyP=" & TyP & "&" & "CPU=" & CPU & "&" & "MaT=" & MaT & "")
        ' The response stream is read to its end before the reader is closed. The raw text is
        ' returned unparsed.
        Dim dateReader As New StreamReader(dateRequest.GetResponse().GetResponseStream())
        Dim date1 As String = dateReader.ReadToEnd()
        dateReader.Close()
        Return date1
    End Function
    ''' <summary>
    ''' Sends the company name, type, email, mobile and notes to the Company endpoint, with Ty
    ''' passed through unchanged.
    ''' </summary>
    Function GETAPISYSTEM(ByVal NaCom As String, ByVal TypeCom As String, ByVal Email As String, ByVal Mobile As String, ByVal Notes As String, ByVal Ty As String)
        Dim dateRequest As HttpWebRequest
        dateRequest = HttpWebRequest.Create(WEBAPI & "Company/GetSendEmails?NaCom=" & NaCom & "&" & "TypeCom=" & TypeCom & "&" & "Email=" & Email & "&" & "Mobile=" & Mobile & "&" & "Notes=" & Notes & "&" & "Ty=" & Ty & "")
        Dim dateReader As New StreamReader(dateRequest.GetResponse().GetResponseStream())
        Dim Dates As String = dateReader.ReadToEnd()
        dateReader.Close()
        Return Dates
    End Function
    ''' <summary>
    ''' Requests an activation key for a product number and an invoice date and number. TyP is an
    ''' Integer and is converted to text when it is concatenated.
    ''' </summary>
    Function GETAPIACTIVATION(ByVal ProductNo As String, ByVal InDate As String, ByVal InNo As String, ByVal TyP As Integer)
        Dim dateRequest As HttpWebRequest
        dateRequest = HttpWebRequest.Create(WEBAPI & "ActivetionSystem/GetActivtionKey?ProductNo=" & ProductNo & "&" & "InDate=" & InDate & "&" & "InNo=" & InNo & "&" & "TyP=" & TyP & "")
        Dim dateReader As New StreamReader(dateRequest.GetResponse().GetResponseStream())
        Dim date1 As String = dateReader.ReadToEnd()
        dateReader.Close()
        Return date1
    End Function
    ''' <summary>
    ''' Sends a full activation report, including machine identifiers (CPU, MaT), login details,
    ''' database name and record counts, as one long GET query string.
    ''' </summary>
    Function GETAPISENDACTIVATION(ByVal CustNa As String, ByVal InvoiceNo As String, ByVal InvoiceDate As String, ByVal KeyNo As String, ByVal VisNo As String, ByVal ProName As String, ByVal CPU As String, ByVal MaT As String, ByVal ComName As String, ByVal LoginUser As String, ByVal PassNo As String, ByVal DBName As String, ByVal CountItems As String, ByVal CountSales As String, ByVal CountPurchase As String, ByVal CountPayment As String, ByVal CountRecive As String, ByVal CountGaid As String, ByVal Ty As String)
        Dim dateRequest As HttpWebRequest
        dateRequest = HttpWebRequest.Create(WEBAPI & "ActivetionSystem/GetSendEmailsActivetion?CustNa=" & CustNa & "&" & "InvoiceNo=" & InvoiceNo & "&" & "InvoiceDate=" & InvoiceDate & "&" & "KeyNo=" & KeyNo & "&" & "VisNo=" & VisNo & "&" & "ProName=" & ProName & "&" & "CPU=" & CPU & "&" & "MaT=" & MaT & "&" & "ComName=" & ComName & "&" & "LoginUser=" & LoginUser & "&" & "PassNo=" & PassNo & "&" & "DBName=" & DBName & "&" & "CountItems=" & CountItems & "&" & "CountSales=" & CountSales & "&" & "CountPurchase=" & CountPurchase & "&" & "CountPayment=" & CountPayment & "&" & "CountRecive=" & CountRecive & "&" & "CountGaid=" & CountGaid & "&" & "Ty=" & Ty & "")

        Dim dateReader As New StreamReader(dateRequest.GetResponse().GetResponseStream())
        Dim Dates As String = dateReader.ReadToEnd()
        dateReader.Close()
        Return Dates
    End Function
    ''' <summary>
    ''' Sends the Otp value under the query name OpNo, together with the machine and invoice
    ''' details, to the update endpoint.
    ''' </summary>
    Function GETAPIUPDATEACTIVATION(ByVal Otp As String, ByVal CPU As String, ByVal MaT As String, ByVal ProductNo As String, ByVal InDate As String, ByVal InNo As String, ByVal TyP As Integer)
        Dim dateRequest As HttpWebRequest
        dateRequest = HttpWebRequest.Create(WEBAPI & "ActivetionSystem/GetUpdateInformation?OpNo=" & Otp & "&" & "CPU=" & CPU & "&" & "MaT=" & MaT & "&" & "ProductNo=" & ProductNo & "&" & "InDate=" & InDate & "&" & "InNo=" & InNo & "&" & "TyP=" & TyP & "")
        Dim dateReader As New StreamReader(dateRequest.GetResponse().GetResponseStream())
        Dim date1 As String = dateReader.ReadToEnd()
        dateReader.Close()
        Return date1
    End Function
    ''' <summary>
    ''' Posts an SMS request as a URL-encoded form. T="C" returns the gateway's reply without
    ''' showing it; any other value also displays it through ShowResult.
    ''' </summary>
    Function SendMessageMobiley(ByVal username As String, ByVal password As String, ByVal msg As String, ByVal sender As String, ByVal numbers As String, ByVal T As String) As String
        Dim appType As Integer = 0

        Dim request As HttpWebRequest = WebRequest.Create("http://www.mobily.ws/api/msgSend.php")
        request.Method = "POST"
        request.ContentType = "application/x-www-form-urlencoded"

        ' The form fields are concatenated without encoding, so a message containing '&' or '='
        ' would split into extra fields. The applicationType field is fixed at 24.
        Dim post As String = "mobile=" & username & "&password=" & password & "&numbers=" & numbers & _
                    "&sender=" & sender & "&msg=" & msg & _
                    "&applicationType=24"
        ' ContentLength is set from the character count before the body is written. It must be set
        ' before GetRequestStream is called.
        request.ContentLength = post.Length

        ' The body is written with ASCII encoding, and closing the writer finishes the request
        ' body before GetResponse is called.
        Dim requestWriter As New StreamWriter(request.GetRequestStream(), System.Text.Encoding.ASCII)
        requestWriter.Write(post)
        requestWriter.Close()

        Dim responseReader As New StreamReader(request.GetResponse.GetResponseStream())
        Dim webPageContent As [String] = responseReader.ReadToEnd()
        responseReader.Close()
        ' The "C" branch is empty on purpose, so the message box is skipped and the reply is only
        ' returned.
        If T = "C" Then

        Else
            ShowResult(webPageContent)
        End If
        Return webPageContent


    End Function
    ''' <summary>
    ''' Shows a fixed Arabic message for each known gateway reply code: 1 to 6, 12 to 17, -1 and -2.
    ''' </summary>
    Private Sub ShowResult(ByVal res As String)
        Select Case res
            Case "1"

                MessageBox.Show("لقد تمت العملية بنجاح")
            Case "2"
                MessageBox.Show("إن رصيدك لدى موبايلي قد إنتهى ولم يعد به أي رسائل. (لحل المشكلة قم بشحن رصيدك من الرسائل لدى موبايلي. لشحن رصيدك إتبع تعليمات شحن الرصيد)")
            Case "3"
                MessageBox.Show("إن رصيدك الحالي لا يكفي لإتمام عملية الإرسال. (لحل المشكلة قم بشحن رصيدك من الرسائل لدى موبايلي. لشحن رصيدك إتبع تعليمات شحن الرصيد")
            Case "4"
                MessageBox.Show("إن إسم المستخدم الذي إستخدمته للدخول إلى حساب الرسائل غير صحيح (تأكد من أن إسم المستخدم الذي إستخدمته هو نفسه الذي تستخدمه عند دخولك إلى موقع موبايلي).")
            Case "5"
                MessageBox.Show("هناك خطأ في كلمة المرور (تأكد من أن كلمة المرور التي تم إستخدامها هي نفسها التي تستخدمها عند دخولك موقع موبايلي,إذا نسيت كلمة المرور إضغط على رابط نسيت كلمة المرور لتصلك رسالة على جوالك برقم المرور الخاص بك)")
            Case "6"
                MessageBox.Show("إن صفحة الإرسال لاتجيب في الوقت الحالي (قد يكون هناك طلب كبير على الصفحة أو توقف مؤقت للصفحة فقط حاول مرة أخرى أو تواصل مع الدعم الفني إذا إستمر الخطأ)")
            Case "12"
                MessageBox.Show("إن حسابك بحاجة إلى تحديث يرجى مراجعة الدعم الفني")
            Case "13"
                MessageBox.Show("إن إسم المرسل الذي إستخدمته في هذه الرسالة لم يتم قبوله. (يرجى إرسال الرسالة بإسم مرسل آخر أو تعريف إسم المرسل لدى موبايلي)")
            Case "14"
                MessageBox.Show("إن إسم المرسل الذي إستخدمته غير معرف لدى موبايلي. (يمكنك تعريف إسم المرسل من خلال صفحة إضافة إسم مرسل)")
            Case "15"
                MessageBox.Show("يوجد رقم جوال خاطئ في الأرقام التي قمت بالإرسال لها. (تأكد من صحة الأرقام التي تريد الإرسال لها وأنها بالصيغة الدولية)")
            Case "16"
                MessageBox.Show("الرسالة التي قمت بإرسالها لا تحتوي على إسم مرسل. (أدخل إسم مرسل عند إرسالك الرسالة)")
            Case "17"
                MessageBox.Show("لم يتم ارسال نص الرسالة. الرجاء التأكد من ارسال نص الرسالة والتأكد من تحويل الرسالة الى يوني كود (الرجاء التأكد من استخدام الدالة()")

            Case "-1"
                MessageBox.Show("لم يتم التواصل مع خادم (Server) الإرسال موبايلي بنجاح. (قد يكون هناك محاولات إرسال كثيرة تمت معا , أو قد يكون هناك عطل مؤقت طرأ على الخادم إذا إستمرت المشكلة يرجى التواصل مع الدعم الفني)")


            Case "-2"
                MessageBox.Show("لم يتم الربط مع قاعدة البيانات (Database) التي تحتوي على حسابك وبياناتك لدى موبايلي. (قد يكون هناك محاولات إرسال كثيرة تمت معا , أو قد يكون هناك عطل مؤقت طرأ على الخادم إذا إستمرت المشكلة يرجى التواصل مع الدعم الفني)")

            ' Any reply that is not a listed code, including unexpected text, is shown as it is.
            Case Else

                MessageBox.Show(res.ToString())
        End Select
    End Sub
    ''' <summary>
    ''' Turns a character into its four hex digits of UTF-16 code unit, with the high byte first,
    ''' and passes that text to fourDigits.
    ''' </summary>
    Private Function convertToUnicode(ByVal ch As Char) As String


        Dim unicodeEncoding As New UnicodeEncoding()
        ' UnicodeEncoding is little-endian UTF-16, so index 0 holds the low byte and index 1 the
        ' high byte.
        Dim codePoint As Byte() = unicodeEncoding.GetBytes(Convert.ToString(ch))
        ' The bytes are swapped into big-endian order before formatting. For example, 'A' encodes
        ' as bytes 41 00, which become "0041".
        Return fourDigits(codePoint(1).ToString("X2") & codePoint(0).ToString("X2"))
    End Function
End Class
