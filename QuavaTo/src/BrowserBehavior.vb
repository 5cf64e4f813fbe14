' Lets XAML drive a WPF WebBrowser through two attached properties: setting Html loads a page from
' the application's js folder, and setting Javascript calls one or more functions in the loaded
' page. The change callbacks do all the work, so a page is normally loaded through Html before
' Javascript calls can reach it. Each accessor and callback catches its own exceptions and logs
' them instead of throwing.
Imports System.Windows
Imports System.Windows.Controls

Public Class BrowserBehavior

	Private Shared _log As log4net.ILog = log4net.LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)

	''' <summary>
	''' Registering OnHtmlChanged here means every new value, whether set from code or from a
	''' binding, triggers navigation.
	''' </summary>
	Public Shared ReadOnly HtmlProperty As DependencyProperty = DependencyProperty.RegisterAttached("Html", GetType(String), GetType(BrowserBehavior), New FrameworkPropertyMetadata(AddressOf OnHtmlChanged))

	Public Shared Function GetHtml(d As WebBrowser) As String
		Try
			If d Is Nothing Then Throw New ArgumentNullException("d")
			Return d.GetValue(HtmlProperty)

		Catch ex As Exception
			_log.Error($"{Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")

		End Try
		Return Nothing
	End Function

	Public Shared Sub SetHtml(d As WebBrowser, value As String)
		Try
			If d Is Nothing Then Throw New ArgumentNullException("d")
			d.SetValue(HtmlProperty, value)

		Catch ex As Exception
			_log.Error($"{Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")

		End Try
	End Sub

	Public Shared Sub OnHtmlChanged(o As DependencyObject, e As DependencyPropertyChangedEventArgs)
		Try
			' DirectCast throws when the property is attached to anything other than a WebBrowser,
			' and the catch below logs that failure.
			Dim browser As WebBrowser = DirectCast(o, WebBrowser)
			If browser IsNot Nothing AndAlso e.NewValue <> String.Empty Then
				browser.Navigate($"file:///{System.AppDomain.CurrentDomain.BaseDirectory}js\{e.NewValue}")
			Else
				' An empty value blanks the page by loading a single non-breaking space.
				browser.NavigateToString("&nbsp;")
			End If

		Catch ex As Exception
			_log.Error($"{Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")

		End Try
	End Sub

	' Syntax of scripts (separator: §):
	'
	' {function name}@{param 1}@{param 2}@ ... @{param n}§
	'
	Public Shared ReadOnly JavascriptProperty As DependencyProperty = DependencyProperty.RegisterAttached("Javascript", GetType(String), GetType(BrowserBehavior), New FrameworkPropertyMetadata(AddressOf OnJavascriptChanged))

	Public Shared Function GetJavascript(d As WebBrowser) As String
		Try
			If d Is Nothing Then Throw New ArgumentNullException("d")
			Return d.GetValue(JavascriptProperty)

		Catch ex As Exception
			_log.Error($"{Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")

		End Try
		Return Nothing
	End Function

	Public Shared Sub SetJavascript(d As WebBrowser, value As String)
		Try
			If d Is Nothing Then Throw New ArgumentNullException("d")
			d.SetValue(JavascriptProperty, value)

		Catch ex As Exception
			_log.Error($"{Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")

		End Try
	End Sub

	Public Shared Sub OnJavascriptChanged(o As DependencyObject, e As DependencyPropertyChangedEventArgs)
		Try
			Dim browser As WebBrowser = DirectCast(o, WebBrowser)
			If browser IsNot Nothing Then
				If e.NewValue <> String.Empty Then
					' Setting NaN restores automatic sizing, which undoes the zero size set the
					' last time the value was empty.
					browser.Width = Double.NaN
					browser.Height = Double.NaN

					' The try block wraps the whole loop, so a failing call stops every script
					' after it.
					Dim scripts As String() = CStr(e.NewValue).Split("§"c)
					For Each script In scripts
						Dim functions As String() = script.Split("@"c)

						' The upper bound Length - 2 gives Length - 1 slots, so "show@a@b" splits
						' into {"show","a","b"}, leaves {"a","b"} as arguments and calls
						' show("a","b").
						Dim parameters(functions.Length - 1 - 1) As Object
						Array.ConstrainedCopy(functions, 1, parameters, 0, functions.Length - 1)

						browser.InvokeScript(functions(0), parameters)
					Next
				Else

					' An empty value collapses the browser to zero size instead of navigating away
					' from the current page.
					browser.Width = 0
					browser.Height = 0
				End If
			End If

		Catch ex As Exception
			_log.Error($"{Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")

		End Try
	End Sub

End Class
