' Obtains the current date and time from outside the machine. Two routines read the text reply of
' the daytime protocol on TCP port 13 and parse its two-digit-year date and its time fields, while
' a third asks a MySQL server for its now() value. Several failure paths return 1 January 2000 as
' a marker instead of throwing. The functions share no state; each opens and closes its own
' connection.
Imports System.Net


Module TimeFetcher

    ''' <summary>
    ''' Reads bytes up to and including the carriage return (byte 13) or end of stream. It parses
    ''' only a line tagged UTC(NIST), using the second and third space-separated fields; otherwise
    ''' the default Date (year 1) is returned.
    ''' </summary>
    Private Function NISTTime(ByVal server As String) As Date
        Dim [Byte] As Integer
        Dim Dbyte As Char
        Dim DT As Date
        Dim NowDate As Date
        Dim TCP As New System.Net.Sockets.TcpClient()
        TCP.Connect(server, 13)
        Dim sr As System.Net.Sockets.NetworkStream = TCP.GetStream
        Dim sb As New System.Text.StringBuilder

        Do
            [Byte] = sr.ReadByte
            If [Byte] = -1 Then Exit Do
            Dbyte = Convert.ToChar([Byte])
            sb.Append(Dbyte.ToString())
        Loop While [Byte] <> 13
        TCP.Close()
        If sb.Length > 0 Then
            Dim Data As String = sb.ToString
            If Data.Contains("UTC(NIST)") Then
                Dim datarr As String() = Data.Split(" "c)
                If datarr(1).Length = 8 And datarr(2).Length = 8 Then '58776 21-08-11 11:02:50 50
                    Dim dateparts As String() = Split(datarr(1), "-")
                    Dim timeparts As String() = Split(datarr(2), ":")
                    ' The two-digit year is added to 2000.
                    DT = New Date(2000 + CInt(dateparts(0)), CInt(dateparts(1)), CInt(dateparts(2)), CInt(timeparts(0)), CInt(timeparts(1)), CInt(timeparts(2)))
                    Dim NowTime As Date = Now()
                    ' Only the signed hour part of the local offset is applied: "+05:30" yields
                    ' "+05", so 5 hours are added and the 30 minutes are dropped.
                    Dim Offset As Integer = CInt(Val(NowTime.ToString("zzz").Substring(0, 3)))
                    If Offset <> 0 Then
                        DT = DT.AddHours(Offset)
                    End If
                End If
            End If
        End If
        Return DT
    End Function


    Public Function FetchDefaultDaytime() As Date
        Dim iBytesRead As Integer
        Dim TCP As New System.Net.Sockets.TcpClient()
        ' The bounds are 0 to 35, so this holds 36 bytes, filled by a single Read, and only that
        ' much of the reply is parsed.
        Dim NTPData(35) As Byte
        Dim Host As String = "time.nist.gov"
        Try
            ' A failed lookup returns the marker date; Connect below has no such guard.
            System.Net.Dns.GetHostEntry(Host)
        Catch exp As Exception
            TCP.Close()
            Return DateAndTime.DateSerial(2000, 1, 1)
        End Try
        TCP.Connect(Host, 13)
        ' Create stream object.
        Dim StreamObj As System.IO.Stream
        Dim StrTime As String
        Dim TimeArr() As String
        Dim dt As Date
        Try
            StreamObj = TCP.GetStream()
        Catch ex As InvalidOperationException
            TCP.Close()
            Return DateAndTime.DateSerial(2000, 1, 1)
        End Try
        ' Read the stream.
        iBytesRead = StreamObj.Read(NTPData, 0, NTPData.Length)
        TCP.Close()
        ' Convert the byte array into an Ascii string.
        StrTime = System.Text.Encoding.ASCII.GetString(NTPData)
        ' The string contains some characters added in front of 
        ' time string. Replace them with blank.
        StrTime = StrTime.Replace(vbLf, "  ")
        ' Split the string in to array of elements.
        TimeArr = StrTime.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        ' Parse date/time from the string array.
        dt = Date.ParseExact("20" & TimeArr(1) & " " & TimeArr(2), "yyyy-MM-dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)
        ' This is the server's time as sent, with no local offset added. ParseExact throws if
        ' fields 1 and 2 do not fit the pattern.
        Return (dt)
    End Function

    Public Function ReadTimeFromDatabase() As Date

        Dim appcon As New Devart.Data.MySql.MySqlConnection
        Dim appcmd As New Devart.Data.MySql.MySqlCommand
        Dim DR As Devart.Data.MySql.MySqlDataReader


        Dim Output As String = String.Empty

        appcon.ConnectionString = Utilities2.ProfileName

        Try

            appcon.Open()

            appcmd.Connection = appcon

            ' Reads the database server's own clock in the server's time zone.
            appcmd.CommandText = ("select now()")

            DR = appcmd.ExecuteReader


            While DR.Read

                ' With several rows the last one wins; with none, Output stays empty and CDate
                ' throws, which lands in the Catch.
                Output = DR.GetString(0)

            End While

            DR.Close()

            appcon.Close()

            Return CDate(Output)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            appcon.Close()
            ' Errors are shown to the user and reported as the marker date.
            Return DateAndTime.DateSerial(2000, 1, 1)
        End Try

    End Function

End Module
