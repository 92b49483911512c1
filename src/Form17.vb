' The form edits the observer's coordinates, a daylight-saving option and sunrise/sunset offsets,
' shows offset-adjusted times, and can fill the coordinates from an IP-based location lookup. Each
' change runs Form1.CalcSunset and then Form15.UpdateDuskDawn, so dusk and dawn follow the fresh
' sunset. Closing saves My.Settings and hides the form instead of closing it. adjustedSunrise and
' adjustedSunset are public fields holding the last offset times.
Imports System.IO
Imports System.Net
Public Class Form17

    Public adjustedSunrise As Date
    Public adjustedSunset As Date

    Private Sub Form17_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' AutoPopDelay is in milliseconds, so each tooltip stays up for ten seconds.
        ToolTip1.AutoPopDelay = 10000

    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        ' If either box is empty the user is prompted. OK keeps the form open for typing
        ' coordinates, while any other answer refreshes dusk/dawn, saves and hides the form.
        If tboxLat.Text = "" Or tboxLong.Text = "" Then
            Dim answer As System.Windows.Forms.DialogResult = MessageBox.Show(("Please enter valid geographic coordinates before continuing"), "SkyRoof", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
            If System.Windows.Forms.DialogResult.OK <> answer Then
                Form15.UpdateDuskDawn()
                My.Settings.Save()
                Me.Visible = False
            End If

        Else
            ' Sunset is recalculated before dusk/dawn so the second step uses the new sunset.
            Form1.CalcSunset()
            Form15.UpdateDuskDawn()
            My.Settings.Save()
            Me.Visible = False
        End If


    End Sub

    Private Sub NmUpDnSunriseOffset_ValueChanged(sender As Object, e As System.EventArgs) Handles NmUpDnSunriseOffset.ValueChanged
        Try
            ' A sunrise that formats as exactly "12:00 AM" leaves the field and label unchanged.
            If Not Form1.sunRise.ToShortTimeString = "12:00 AM" Then

                ' The offset is in minutes, for example 6:45 AM with -30 gives 6:15 AM. The result
                ' passes through a short time string back into a Date, so seconds and the calendar
                ' date are not kept.
                adjustedSunrise = Form1.sunRise.AddMinutes(Convert.ToDouble(NmUpDnSunriseOffset.Value)).ToShortTimeString
                lblSunrise.Text = adjustedSunrise.ToShortTimeString
            End If

        Catch ex As Exception
            ' Errors are logged, not shown. The handler name and message are stored on Form1
            ' before WriteErrorLog is called.
            Form1.SubRoutineName = "NmUpDnSunriseOffset_ValueChanged"
            Form1.ErrorMessage = ex.Message
            Form1.WriteErrorLog()
        End Try
    End Sub


    Private Sub NmUpDnSunsetOffset_ValueChanged(sender As Object, e As System.EventArgs) Handles NmUpDnSunsetOffset.ValueChanged
        Try
            If Not Form1.sunSet.ToShortTimeString = "12:00 AM" Then
                ' Same scheme as sunrise, for example 8:10 PM with +15 gives 8:25 PM.
                adjustedSunset = Form1.sunSet.AddMinutes(Convert.ToDouble(NmUpDnSunsetOffset.Value)).ToShortTimeString
                lblSunset.Text = adjustedSunset.ToShortTimeString
            End If
        Catch ex As Exception
            Form1.SubRoutineName = "NmUpDnSunsetOffset_ValueChanged"
            Form1.ErrorMessage = ex.Message
            Form1.WriteErrorLog()
        End Try
    End Sub
    Private Sub btnFetch_Click(sender As System.Object, e As System.EventArgs) Handles btnFetch.Click
        Try
            ' GetLatLonFromIP rethrows network errors, which end up in the message below.
            Dim LatLonFromIP As LatLon = GetLatLonFromIP()
            ' On Nothing the text boxes keep their values, but sunset and dusk/dawn are still
            ' recalculated. A service that cannot be reached raises the message below. The boxes
            ' take a point for decimals, as Form1.CalcSunset reads them.
            If LatLonFromIP IsNot Nothing Then
                tboxLat.Text = LatLonFromIP.Latitud.ToString(Globalization.CultureInfo.InvariantCulture)
                tboxLong.Text = LatLonFromIP.Longitud.ToString(Globalization.CultureInfo.InvariantCulture)

            End If
            Form1.CalcSunset()
            Form15.UpdateDuskDawn()
        Catch ex As Exception
            ' Chr(13) & Chr(10) puts "Try again later." on its own line.
            MessageBox.Show("Unable to retrieve coordinates at this time." & Chr(13) & Chr(10) & "Try again later.", "SkyRoof", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Returns Nothing when no "loc" line holds two numbers, so callers must test for Nothing. A
    ''' service that cannot be reached or read raises its error to the caller.
    ''' </summary>
    Private Function GetLatLonFromIP() As LatLon
        Dim myLatLonNullable As LatLon = Nothing

        Try

            ' The reply is read as plain text line by line rather than parsed as JSON, so the
            ' "loc" key must start its own line.
            Dim request As WebRequest = WebRequest.Create("http://ipinfo.io")
            Using response As HttpWebResponse = request.GetResponse()
                Using stream As Stream = response.GetResponseStream()
                    Using oStreamReader As New StreamReader(stream)

                        Dim linea As String
                        Dim posicionSeparador As Integer
                        Dim loc As String
                        ' Peek returns -1 at the end of the stream, which ends the loop when no
                        ' "loc" line exists.
                        Do While oStreamReader.Peek() >= 0
                            linea = oStreamReader.ReadLine().Trim()
                            ' Only the first trimmed line starting with "loc is examined. Exit Do
                            ' leaves after it whether or not it parsed.
                            If linea.StartsWith("""loc") Then
                                posicionSeparador = linea.IndexOf(":"c)
                                If posicionSeparador >= 0 Then
                                    ' For a line "loc": "48.8566,2.3522", the text after the
                                    ' colon, with quotes removed and trimmed, is 48.8566,2.3522,
                                    ' with a trailing comma. Splitting gives three parts, and only
                                    ' the first two are used.
                                    loc = linea.Substring(posicionSeparador + 1).Replace("""", "").Trim()
                                    If loc.Contains(",") Then
                                        Dim parts = loc.Split(","c)
                                        If parts.Length >= 2 Then
                                            Dim latitud, longitud As Double?
                                            ' The service writes a point for decimals, whatever this machine's culture.
                                            If Double.TryParse(parts(0), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, Nothing) Then latitud = Double.Parse(parts(0), Globalization.CultureInfo.InvariantCulture)
                                            ' A part that fails to parse leaves its nullable at
                                            ' Nothing, and no LatLon is built.
                                            If Double.TryParse(parts(1), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, Nothing) Then longitud = Double.Parse(parts(1), Globalization.CultureInfo.InvariantCulture)
                                            If latitud IsNot Nothing AndAlso longitud IsNot Nothing Then
                                                myLatLonNullable = New LatLon()

                                                myLatLonNullable.Latitud = latitud
                                                myLatLonNullable.Longitud = longitud
                                            End If
                                        End If
                                    End If
                                End If
                                Exit Do
                            End If
                        Loop
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' Throw without an argument keeps the original stack trace for the caller.
            Throw
        End Try

        Return myLatLonNullable

    End Function

    Private Sub ckbxDst_Click(sender As System.Object, e As System.EventArgs) Handles ckbxDst.Click
        ' Toggling daylight saving recomputes sunset and then dusk/dawn right away, without
        ' waiting for OK.
        Form1.CalcSunset()
        Form15.UpdateDuskDawn()
    End Sub
End Class
