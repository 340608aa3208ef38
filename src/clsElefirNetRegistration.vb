Imports System.IO
Imports System.Net
Imports System.Text


Public Class clsElefirNetRegistration


	Private Const WebUpdate As String = "http://program.example/update.aspx"
	Private Const WebAspx As String = "http://program.example/program.aspx"

	''' <summary>
	''' Login fills this from the server reply, and CreateLicense sends it as "uid", so Login must
	''' succeed first or the license request carries an empty uid.
	''' </summary>
	Public UserID As String


	Public Enum response_result
		Ok
		Invalid
		EmailRegisted
		InvalidBookcode
		OtherError
	End Enum

	Public Enum update_result
		VersionOk
		StopProgram
		UpdateAvailable
		OtherError
	End Enum

	''' <summary>
	''' Posts the running product version and maps the first marker found in the reply to a result;
	''' a transport failure comes back as "err: ..." text, matches no marker and yields OtherError.
	''' </summary>
	Public Function UpdateAvailable() As update_result

		Dim post As String = String.Format("ver={0}", _
		     Application.ProductVersion)

		Dim resp As String = GetResponse(WebUpdate, post)

		' The checks run in this order, so a reply holding several markers resolves to the
		' earliest one tested.
		If resp.Contains("VERSION_OK") Then Return update_result.VersionOk
		If resp.Contains("VERSION_STOP") Then Return update_result.StopProgram
		If resp.Contains("VERSION_UPDATE") Then Return update_result.UpdateAvailable

		Return update_result.OtherError

	End Function

	''' <summary>
	''' The result of GetPage is discarded, so a failed tracking call never stops the demo request.
	''' </summary>
	Public Function StartDemo() As String

		' Not concerned to fail sending tracking info

		GetPage("http://s35.sitemeter.com/meter.asp?site=SITE_ID_PLACEHOLDER")

		Dim _post As String = String.Format("act={0}", _
			 "startdemo")

		Dim resp As String = GetResponse(WebAspx, _post)
		If resp.Contains("SITE") Then
			' The value starts five characters after the marker and runs up to the first "</span";
			' for "SITE:abc</span>" the start is 0+5=5 and the length is 8-0-5=3, giving "abc".
			Return resp.Substring(resp.IndexOf("SITE") + 5, _
			resp.IndexOf("</span") - (resp.IndexOf("SITE")) - 5)
		End If

		Return ""

	End Function

	Public Function Login(ByVal email As String, ByVal bookcode As String) As response_result

		Dim _post As String = String.Format("act={0}&email={1}&bookcode={2}", _
			 "login", _
			 email, bookcode)

		Dim result As String = GetResponse(WebAspx, _post)

		If result.Contains("LOGIN_OK") Then
			' The offset 9 is the marker's 8 characters plus one separator; for "LOGIN_OK
			' 42</span>" the start is 9 and the length is 11-0-9=2, so UserID becomes "42".
			UserID = result.Substring(result.IndexOf("LOGIN_OK") + 9, _
			result.IndexOf("</span") - (result.IndexOf("LOGIN_OK")) - 9)

			Return response_result.Ok
		End If

		If result.Contains("LOGIN_ERROR") Then
			Return response_result.Invalid
		End If

		' Any reply with neither marker, including "err: ..." text, is appended (the True
		' argument) to siteerror.txt after SL.Reference; a failed write is ignored so the caller
		' still gets OtherError.
		Try
			result = SL.Reference + vbCrLf + result
			My.Computer.FileSystem.WriteAllText(dir_Renamed + "\siteerror.txt", result, True)
		Catch O_o As Exception
			' ignorar
		End Try

		Return response_result.OtherError

	End Function

	Public Function CreateLicense(ByVal email As String, _
						ByVal bookcode As String, _
						ByVal MachineCode As String) As String

		' The values are joined into the form body unencoded, and a Nothing UserID formats as an
		' empty string.
		Dim _post As String = String.Format("act={0}&email={1}&bookcode={2}&uid={3}&machinecode={4}&l={5}", _
			 "license", _
			 email, bookcode, UserID, MachineCode, My.Settings.UserLanguagePreference)

		' The raw reply is returned, so on failure the caller receives the "err: " message text
		' instead of a license.
		Dim _result As String = GetResponse(WebAspx, _post)

		Return _result

	End Function

	Public Function Register(ByVal email As String, ByVal bookcode As String) As response_result

		Dim _post As String = String.Format("act={0}&email={1}&bookcode={2}", _
			 "register", _
			 email, bookcode)

		Dim result As String = GetResponse(WebAspx, _post)

		' The success marker is tested first; any other reply is logged and reported as
		' OtherError.
		If result.Contains("REGISTER_OK") Then Return response_result.Ok
		If result.Contains("REGISTER_INVALIDBOOKCODE") Then Return response_result.InvalidBookcode
		If result.Contains("REGISTER_EMAILALREADYREGISTED") Then Return response_result.EmailRegisted

		result = SL.Reference + vbCrLf + result

		Try
			My.Computer.FileSystem.WriteAllText(dir_Renamed + "\siteerror.txt", result, True)
		Catch O_o As Exception
			' ignorar
		End Try

		Return response_result.OtherError


	End Function

	''' <summary>
	''' Performs a plain GET and returns the whole body, or "err: " plus the exception message
	''' instead of throwing.
	''' </summary>
	Private Function GetPage(ByVal Url As String) As String
		Try
			Dim TXTresult As String = ""
			Dim retVal As Integer
			Dim TXTBuff As Char()
			Dim asciiEnc As New ASCIIEncoding()
			' Connect using a TCP connection:
			Dim txtRequest As HttpWebRequest = DirectCast(WebRequest.Create(Url), HttpWebRequest)
			txtRequest.Method = "GET"
			Dim TXTResponse As HttpWebResponse = DirectCast(txtRequest.GetResponse(), HttpWebResponse)
			' Read the response into a Stream object.
			Dim TXTStream As Stream = TXTResponse.GetResponseStream()
			Dim txtReader As New StreamReader(TXTStream)

			' This is a 256-character reusable buffer; Read returns how many characters it filled,
			' and 0 ends the loop at end of stream.
			TXTBuff = Space(256)

			retVal = txtReader.Read(TXTBuff, 0, 256)

			Do While retVal > 0
				TXTresult = TXTresult + New String(TXTBuff, 0, retVal)
				retVal = txtReader.Read(TXTBuff, 0, 256)
			Loop

			txtReader.Close()
			TXTStream.Close()
			TXTResponse.Close()

			Return TXTresult
		Catch ex As Exception
			Return "err: " + ex.Message
		End Try


	End Function

	''' <summary>
	''' Sends postdata as an ASCII form POST with a 100-second timeout and returns the reply body;
	''' every exception becomes "err: " text, so callers only ever see a string.
	''' </summary>
	Private Function GetResponse(ByVal Url As String, ByVal postdata As String) As String
		Try

			Dim asciiEnc As New ASCIIEncoding()
			Dim bytes As Byte() = asciiEnc.GetBytes(postdata)

			' Connect using a TCP connection:
			Dim request As HttpWebRequest = DirectCast(WebRequest.Create(Url), HttpWebRequest)
			' Configure the request: 
			request.Timeout = 100000
			request.Method = "POST"
			request.ContentType = "application/x-www-form-urlencoded"
			' The length is the encoded byte count and must be set before the request stream is
			' opened.
			request.ContentLength = bytes.Length

			' Send them to the server:
			Dim requestStream As Stream = request.GetRequestStream()
			requestStream.Write(bytes, 0, bytes.Length)
			' Closing the stream completes the body before GetResponse waits for the server's
			' reply.
			requestStream.Close()

			Dim response As HttpWebResponse = DirectCast(request.GetResponse(), HttpWebResponse)

			' Read the response into a Stream object.
			Dim responseStream As Stream = response.GetResponseStream()

			Dim reader As New StreamReader(responseStream)
			Dim TXTBuff As Char()
			Dim retVal As Integer

			Dim TXTresult As String = ""

			TXTBuff = Space(256)

			retVal = reader.Read(TXTBuff, 0, 256)

			Do While retVal > 0
				TXTresult = TXTresult + New String(TXTBuff, 0, retVal)
				retVal = reader.Read(TXTBuff, 0, 256)
			Loop

			reader.Close()
			responseStream.Close()
			response.Close()

			Return TXTresult
		Catch ex As Exception

			Return "err: " + ex.Message


		End Try

	End Function


End Class
