Imports System.IO
Imports System.Net
Imports System.Net.NetworkInformation
Imports System.Security.Cryptography
Imports System.Text

Namespace Global.cwber

    ''' <summary>
    ''' Helpers of the login window, the main window and Register: the temp folder, the registration
    ''' file, DES, the captcha, this machine's number, the network time and the list's Excel files.
    ''' </summary>
    Public Class Tools

        ''' <summary>
        ''' Status text of the login window.
        ''' </summary>
        Public Shared tz As String

        ''' <summary>
        ''' Rows skipped by the last export or import.
        ''' </summary>
        Public Errors As String = ""

        Private Shared ReadOnly DesKey() As Byte = Encoding.ASCII.GetBytes("Bn@Qq#15")
        Private Shared ReadOnly DesIV() As Byte = Encoding.ASCII.GetBytes("D$fS%q12")
        Private Shared ReadOnly rd As New Random

        ''' <summary>
        ''' Deletes the temp folder beside the program, where the browser keeps its cache.
        ''' </summary>
        Public Shared Sub deleteTemp()
            Dim temp As String = Path.Combine(Application.StartupPath, "temp")
            If Directory.Exists(temp) Then Directory.Delete(temp, True)
        End Sub

        ''' <summary>
        ''' True only when freg.dll holds a registration written by Register for this machine.
        ''' </summary>
        Public ReadOnly Property Yan As Boolean
            Get
                Try
                    Dim reg As String = DesDecrypt(File.ReadAllText(Path.Combine(Environment.CurrentDirectory, "freg.dll"), Encoding.Default).Trim)
                    Dim parts() As String = reg.Split(New String() {"[/./]"}, StringSplitOptions.None)
                    Dim tip As String = FirstMacByWMI(False)
                    If parts.Length < 2 OrElse parts(1).Length <= 100 OrElse tip = "" Then Return False
                    Dim cpumac As String = parts(1).Substring(100).Trim
                    Return cpumac.Contains(tip) AndAlso cpumac.Contains(GetCpu())
                Catch ex As Exception
                    Return False
                End Try
            End Get
        End Property

        Public Function DesEncrypt(ByVal text As String) As String
            Using des As New DESCryptoServiceProvider
                Dim data() As Byte = Encoding.UTF8.GetBytes(text)
                Return Convert.ToBase64String(des.CreateEncryptor(DesKey, DesIV).TransformFinalBlock(data, 0, data.Length))
            End Using
        End Function

        ''' <summary>
        ''' Gives "" for text that is not such a cipher.
        ''' </summary>
        Public Function DesDecrypt(ByVal text As String) As String
            Try
                Using des As New DESCryptoServiceProvider
                    Dim data() As Byte = Convert.FromBase64String(text)
                    Return Encoding.UTF8.GetString(des.CreateDecryptor(DesKey, DesIV).TransformFinalBlock(data, 0, data.Length))
                End Using
            Catch ex As Exception
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' Draws a new captcha of 4 letters and digits in the box and returns its text.
        ''' </summary>
        Public Function CreateMa(ByVal box As PictureBox) As String
            Const chars As String = "ABCDEFGHJKLMNPQRSTUVWXYZ23456789"
            Dim ma As String = ""
            For i As Integer = 1 To 4
                ma &= chars(rd.Next(chars.Length))
            Next
            Dim bmp As New Bitmap(Math.Max(box.Width, 1), Math.Max(box.Height, 1))
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                For i As Integer = 1 To 6
                    g.DrawLine(Pens.Silver, rd.Next(bmp.Width), rd.Next(bmp.Height), rd.Next(bmp.Width), rd.Next(bmp.Height))
                Next
                g.DrawString(ma, New Font(FontFamily.GenericSansSerif, 14, FontStyle.Bold), Brushes.DarkBlue, 8, 3)
            End Using
            box.Image = bmp
            Return ma
        End Function

        Public Function GetRobotID() As String
            Return FirstMacByWMI(False) & GetCpu()
        End Function

        ''' <summary>
        ''' The address of the first network card that is up, "" when there is none.
        ''' </summary>
        Public Function FirstMacByWMI(ByVal withColons As Boolean) As String
            For Each nic As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
                If nic.NetworkInterfaceType <> NetworkInterfaceType.Loopback AndAlso nic.OperationalStatus = OperationalStatus.Up Then
                    Dim mac() As Byte = nic.GetPhysicalAddress().GetAddressBytes()
                    If mac.Length > 0 Then Return String.Join(If(withColons, ":", ""), mac.Select(Function(b) b.ToString("X2")))
                End If
            Next
            Return ""
        End Function

        ''' <summary>
        ''' The processor as the system names it: PROCESSOR_IDENTIFIER on Windows, /proc/cpuinfo elsewhere.
        ''' </summary>
        Public Function GetCpu() As String
            Dim cpu As String = Environment.GetEnvironmentVariable("PROCESSOR_IDENTIFIER") & ""
            If cpu = "" AndAlso File.Exists("/proc/cpuinfo") Then
                cpu = File.ReadAllLines("/proc/cpuinfo").First(Function(l) l.StartsWith("model name")).Split(":"c)(1)
            End If
            Return cpu.Replace(" ", "")
        End Function

        ''' <summary>
        ''' The Date header of the chat site's answer; throws without a connection.
        ''' </summary>
        Public Function GetNowTime() As DateTime
            Using res As WebResponse = WebRequest.Create("http://w.qq.com/").GetResponse()
                Return DateTime.Parse(res.Headers("Date"))
            End Using
        End Function

        ''' <summary>
        ''' Writes a header row and one row per grid row of the text columns; "" asks for the file.
        ''' </summary>
        Public Function DataGridViewToExcel(ByVal fileName As String, ByVal grid As DataGridView) As Boolean
            Errors = ""
            If fileName = "" Then
                Dim ShowF As New SaveFileDialog
                ShowF.Filter = "xls文件|*.xls"
                If ShowF.ShowDialog() <> DialogResult.OK Then Return True
                fileName = ShowF.FileName
            End If
            Dim cols As List(Of DataGridViewColumn) = TextColumns(grid)
            Dim xl As Object = CreateObject("Excel.Application")
            Dim wb As Object = xl.Workbooks.Add()
            Dim ws As Object = wb.Worksheets(1)
            For c As Integer = 0 To cols.Count - 1
                ws.Cells(1, c + 1).Value = cols(c).HeaderText
            Next
            Dim r As Integer = 2
            For Each row As DataGridViewRow In grid.Rows
                Try
                    For c As Integer = 0 To cols.Count - 1
                        ws.Cells(r, c + 1).Value = row.Cells(cols(c).Index).Value & ""
                    Next
                    r += 1
                Catch ex As Exception
                    Errors &= " " & (row.Index + 1)
                End Try
            Next
            wb.SaveAs(fileName)
            wb.Close()
            xl.Quit()
            Return Errors = ""
        End Function

        ''' <summary>
        ''' Adds the sheet's rows to the grid; a row with an empty cell or a send time that is no date
        ''' is skipped.
        ''' </summary>
        Public Function ExcelToDataGridView(ByVal fileName As String, ByVal grid As DataGridView) As Boolean
            Errors = ""
            Dim cols As List(Of DataGridViewColumn) = TextColumns(grid)
            Dim xl As Object = CreateObject("Excel.Application")
            Dim wb As Object = xl.Workbooks.Open(fileName)
            Dim ws As Object = wb.Worksheets(1)
            For r As Integer = 2 To ws.UsedRange.Rows.Count
                Try
                    Dim values As New List(Of String)
                    For c As Integer = 1 To cols.Count
                        values.Add(ws.Cells(r, c).Value & "")
                    Next
                    If values.Contains("") OrElse Not IsDate(values(cols.IndexOf(grid.Columns("SendDate")))) Then Throw New FormatException
                    Dim Addfs As Integer = grid.Rows.Add
                    For c As Integer = 0 To cols.Count - 1
                        grid.Rows(Addfs).Cells(cols(c).Index).Value = values(c)
                    Next
                Catch ex As Exception
                    Errors &= " " & r
                End Try
            Next
            wb.Close(False)
            xl.Quit()
            Return Errors = ""
        End Function

        Private Function TextColumns(ByVal grid As DataGridView) As List(Of DataGridViewColumn)
            Return grid.Columns.Cast(Of DataGridViewColumn).Where(Function(c) TypeOf c Is DataGridViewTextBoxColumn).ToList
        End Function
    End Class
End Namespace
