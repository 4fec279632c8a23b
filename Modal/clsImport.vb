''' <summary>
''' Carries one filename string; reading it doubles each apostrophe, while Nothing or empty text
''' passes through unchanged.
''' </summary>
Public Class clsImport
	Private mfilename As String

	Public Property filename() As String
		Get
			If mfilename = Nothing Then
				Return mfilename
			Else
				Return mfilename.Replace("'", "''")
			End If
		End Get
		Set(ByVal Value As String)
			mfilename = Value
		End Set
	End Property
End Class
