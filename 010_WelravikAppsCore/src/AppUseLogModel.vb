''' <summary>
''' Holds one app-usage record that AppUseLogger serializes to JSON and posts.
''' </summary>
Public Class AppUseLogModel
	Public Source As String
	Public App As String
	Public AppVersion As String
	Public Action As Integer
End Class
