Imports Newtonsoft.Json
Imports System.Text
Imports System.Net.Http
Imports System.Security.Cryptography


''' <summary>
''' Sends fire-and-forget usage events (app start or crash) as JSON to the address stored in the
''' AppUseLogsUrl setting.
''' </summary>
Public Class AppUseLogger


	''' <summary>
	''' Returns the SHA-256 of the UTF-8 text as 64 lowercase hex characters, two per byte, so the
	''' raw dongle number is never sent.
	''' </summary>
	Private Shared Function HashDongle(dongle As String) As String
		Using hasher As SHA256 = SHA256.Create()
			Dim bytes As Byte() = hasher.ComputeHash(Encoding.UTF8.GetBytes(dongle))
			Dim builder As New StringBuilder()
			For Each b As Byte In bytes
				builder.Append(b.ToString("x2"))
			Next
			Return builder.ToString()
		End Using
	End Function

	Public Shared Sub LogAppStart(DongleNumber As String, App As String, AppVersion As String)
		Dim AppUseLog As New AppUseLogModel
		With AppUseLog
			.Source = DongleNumber
			.App = App
			.AppVersion = AppVersion
			' Action code 0 marks a start and 1 marks a crash.
			.Action = 0
		End With
		LogAppUse(AppUseLog)
	End Sub

	Public Shared Sub LogAppCrash(DongleNumber As String, App As String, AppVersion As String)
		Dim AppUseLog As New AppUseLogModel

		With AppUseLog
			.Source = DongleNumber
			.App = App
			.AppVersion = AppVersion
			.Action = 1
		End With
		LogAppUse(AppUseLog)
	End Sub

	''' <summary>
	''' Async Sub, so callers return at the first Await without waiting for the post, and any
	''' failure never reaches them.
	''' </summary>
	Private Shared Async Sub LogAppUse(logModel As AppUseLogModel)

		' The caller's model is changed in place: Source holds the hash, not the dongle number,
		' after this call.
		logModel.Source = HashDongle(logModel.Source)

		Dim url As String = My.Settings.AppUseLogsUrl
		Using httpClient As New HttpClient()
			httpClient.BaseAddress = New Uri(url)

			Dim json As String = JsonConvert.SerializeObject(logModel)
			Dim content As HttpContent = New StringContent(json, Encoding.UTF8, "application/json")
			Dim result As String = ""
			Dim caughtException As Exception
			Try


				' Posts to the full setting URL; the BaseAddress set above does not change the
				' target here.
				Using response As HttpResponseMessage = Await httpClient.PostAsync(url, content)

					If response.IsSuccessStatusCode Then

						result = Await response.Content.ReadAsStringAsync()

					Else

						Console.WriteLine($"Error: {response.StatusCode}")
					End If
				End Using
			Catch ex As Exception
				' Network and HTTP errors are kept here and not rethrown, so logging never
				' interrupts the app.
				caughtException = ex
			End Try
		End Using

	End Sub
End Class
