' Loads a column of numbers from a text file, skipping a set number of header lines, then either
' plots it or computes wave statistics from its spectrum. Button1 reads the file, scales the
' values around the centre line and draws them into PictureBox1. Button2 reads the file again and
' cuts out a segment. It counts mean up-crossings, applies a Hamming window and a radix-2 FFT, and
' reports spectral moments and the peak. Button3 clears the drawing and the text boxes. The only
' shared state is the drawing surface g1 and the pen, brush and font used with it.
Imports System.IO
Imports System.Drawing.Drawing2D

Namespace Spectrum
Public Class Form1
    ''' <summary>
    ''' Kept between clicks so Button1 can dispose the previous surface and Button3 can clear what
    ''' was drawn on it.
    ''' </summary>
    Dim g1 As Graphics
    ''' <summary>
    ''' Shared by every draw call in Button1, which recolors it before each group of lines, so its
    ''' color at any point is whatever the last step set.
    ''' </summary>
    Dim pen As New Pen(Color.Blue)
    Dim brush As New SolidBrush(Color.Black)
    Dim myfont As New Font("Arial", 11)

    Private Sub FileName_TextChanged(sender As Object, e As EventArgs) Handles FileName.TextChanged
    End Sub

    ''' <summary>
    ''' Reads the file, then draws a frame, a grid, sample-count labels and the signal, thinning it
    ''' to at most one sample per pixel.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim FName As String
        Dim readData As String
        Dim m As Integer
        Dim j As Integer
        Dim PH As Integer
        Dim PW As Integer
        'PW時畫面寬度,PH畫面高度
        Dim PN As Integer
        'PN時畫面欄數
        Dim PHN As Integer
        '1/2畫面高度
        Dim xdata(20001) As Double
        Dim FDY As Double
        Dim DY As Double
        Dim Data(20001) As Double
        Dim L As Integer
        Dim RL As Integer
        'RL檔頭排除行數
        Dim LT As Integer
        'LT時序每筆數據占空間
        Dim LP As Integer
        Dim LX As Integer
        Dim LT2 As Integer
        Dim DPX As Double
        Dim i As Integer

        FName = FileName.Text
        ' RL is the number of header lines skipped before the data starts; Integer.Parse throws if
        ' the box does not hold an integer.
        RL = Integer.Parse(LineH.Text)

        Dim Fs As TextReader = My.Computer.FileSystem.OpenTextFileReader(FName, System.Text.Encoding.Default)

        If RL <> 0 Then
            For i = 1 To RL
                readData = Fs.ReadLine
            Next i
        End If

        ' The loop ends through the Catch: at end of file ReadLine returns Nothing and
        ' Double.Parse throws, so j is the number of values parsed into Data(1) onward.
        Try
            j = 1
            readData = Fs.ReadLine
            Data(j) = Double.Parse(readData)
            Do While (readData IsNot Nothing)
                readData = Fs.ReadLine
                Data(j + 1) = Double.Parse(readData)
                j = j + 1
            Loop
        Catch ex As Exception
        Finally
            Fs.Close()
        End Try

        DataN.Text = j.ToString

        ' Releases the Graphics from an earlier click before creating a new one.
        If g1 IsNot Nothing Then g1.Dispose()
        g1 = PictureBox1.CreateGraphics
        PH = PictureBox1.Height
        PW = PictureBox1.Width
        ' PN is the number of 100-pixel columns; a width of 769 gives CInt(7.69) = 8.
        PN = CInt(PW / 100)
        'PN寬度100 分
        PHN = CInt(PH / 2)
        pen.Color = Color.LightGray
        pen.Width = 2
        g1.DrawLine(pen, 0, 0, PW, 0)
        g1.DrawLine(pen, 0, PHN, PW, PHN)
        g1.DrawLine(pen, 0, PH, PW, PH)
        g1.DrawLine(pen, 0, 0, 0, PH)
        g1.DrawLine(pen, PW, 0, PW, PH)
        pen.Color = Color.LightBlue
        'FDY 最大值
        FDY = Math.Abs(Data(1))
        ' FDY is the largest absolute value, so Data/FDY stays within -1..1 and the plot fills PH
        ' without clipping.
        For m = 2 To j
            If Math.Abs(Data(m)) > FDY Then
                FDY = Math.Abs(Data(m))
            End If
        Next m
        For m = 1 To j
            ' Scales ±FDY onto PH..0 around the centre line. Screen y grows downward, so the value
            ' is subtracted and positive values plot high.
            xdata(m) = PHN - Data(m) / FDY * PHN
        Next
        pen.Color = Color.LightGray
        'L取最大100整數
        L = CInt((Int(j / 100) + 1) * 100)
        ' Grid lines are spaced 100 pixels apart, not 100 samples, with short 15-pixel ticks
        ' halfway between them along the bottom edge.
        For m = 1 To L Step 100
            g1.DrawLine(pen, m, 0, m, PH)
            g1.DrawLine(pen, m + 50, PH - 15, m + 50, PH)
        Next m
        ' LT is pixels per column and LP samples per column; with PW 769 and L 1400 these are 96
        ' and 175, so labels read 175, 350 and so on at y = 120.
        LT = CInt(PW / PN)
        LP = CInt(L / PN)
        DPX = 1
        For i = 2 To PN + 2
            LX = (i - 1) * LT
            LT2 = (i - 1) * LP
            g1.DrawString(LT2.ToString, myfont, brush, LX - 50, 120)
        Next
        '刻度設定
        DY = L / PW
        ' DPX is the whole number of samples per pixel, at least 1, rounded up. For example, 1300
        ' values give L = 1400, and 1400/769 gives 2.
        If DY > 1 Then
            If DY - Int(DY) = 0 Then
                DPX = Int(DY)
            End If
            If DY - Int(DY) <> 0 Then
                DPX = Int(DY) + 1
            End If
        End If
        If DY <= 1 Then
            DPX = 1
        End If

        pen.Color = Color.Blue
        For m = 2 To PW
            ' Pixel m shows sample DPX·(m - 1), so the line to pixel m + 1 ends at sample DPX·m.
            If DPX * m <= j Then
                ' The If keeps the end index DPX·m within the j loaded samples.
                g1.DrawLine(pen, m, CInt(xdata(CInt(DPX * (m - 1)))), m + 1, CInt(xdata(CInt(DPX * m))))
            End If
        Next m
    End Sub

    ''' <summary>
    ''' Reads the file, analyses the segment StartP..EndP in the time domain and the frequency
    ''' domain, and writes the results to the output boxes.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        '宣告區:

        Dim SP As Integer
        Dim EP As Integer
        Dim SamplT As Double
        Dim FName As String
        Dim RL As Integer
        Dim FFTN As Integer
        Dim Qseq As Integer
        '序列長度

        SP = Integer.Parse(StartP.Text)
        ' Qseq = EP - SP values are taken, from index SP up to EP - 1.
        EP = Integer.Parse(EndP.Text)
        SamplT = Double.Parse(SampleTime.Text)
        FName = FileName.Text
        RL = Integer.Parse(LineH.Text)
        FFTN = Integer.Parse(SampleN.Text)

        Dim Fs As TextReader = My.Computer.FileSystem.OpenTextFileReader(FName, System.Text.Encoding.Default)

        Dim mean As Double
        Dim Speak As Double
        Dim Tmean As Double
        Dim bandwidth As Double
        Dim fpeak As Double
        Dim readData As String
        Dim waveCount As Integer

        Dim Data(20001) As Double
        Dim xData(20001) As Double
        Dim zData(20001) As Double

        Dim i As Integer
        Dim NData As Integer
        Dim j As Integer
        Dim k As Integer
        Dim DirectN(20001) As Integer

        If RL <> 0 Then
            For i = 1 To RL
                readData = Fs.ReadLine
            Next i
        End If

        Try
            NData = 1
            readData = Fs.ReadLine
            Data(NData) = Double.Parse(readData)
            Do While (readData IsNot Nothing)
                readData = Fs.ReadLine
                Data(NData + 1) = Double.Parse(readData)
                NData = NData + 1
            Loop
        Catch ex As Exception
        Finally
            Fs.Close()
        End Try

        DataN.Text = NData.ToString
        Qseq = EP - SP

        ' Moves the segment to start at Data(1); copying forward does not overwrite unread values
        ' because the source index SP + i - 1 is never below i when SP ≥ 1.
        For i = 1 To Qseq
            Data(i) = Data(SP + i - 1)
        Next i

        mean = 0
        For i = 1 To Qseq
            mean = mean + Data(i)
        Next i
        mean = mean / Qseq
        j = 1
        For k = 1 To Qseq - 1
            ' Counts upward crossings of the segment mean. waveCount = crossings - 1, the whole
            ' waves between the first and last crossing. With no crossings it is -1.
            If Data(k) < mean And Data(k + 1) >= mean Then
                DirectN(j) = k + 1
                j = j + 1
            End If
        Next k
        waveCount = j - 2

        ' ReDim without Preserve gives fresh zeroed arrays sized for up to 4096 FFT points and
        ' 2048 spectral bins.
        ReDim xData(4097), zData(4097)
        Dim Sxx(2049) As Double

        Dim pi As Double = Math.PI
        Dim pi2 As Double = pi * 2
        'pi2 為2pi
        Dim nn As Integer
        ' nn is log2 of FFTN, rounded, for example 10 for 1024; the reordering and the butterflies
        ' assume FFTN is a power of two.
        nn = CInt(Math.Log(FFTN) / Math.Log(2) + 0.5)
        'FFTN自然對數除以2的自然對數

        '取FFTN個數據
        For i = 1 To FFTN
            xData(i) = Data(i)
        Next i
        For i = 1 To FFTN
            ' The input is real, so every imaginary part starts at zero.
            zData(i) = 0
        Next

        '窗函數
        Dim A As Double
        A = 0.54
        'A為窗函數係數
        'Hamming Window
        For i = 1 To FFTN
            ' With A = 0.54 each weight is A - (1 - A)·cos, so weights run from 0.08 at the ends,
            ' where the cosine is 1, up to 1.0 in the middle, where it is -1.
            xData(i) = xData(i) * (A - (1 - A) * Math.Cos(i * pi2 / (FFTN - 1)))
        Next i

        Dim m As Integer

        Dim m2 As Integer
        Dim xx As Double
        Dim zz As Double
        Dim aa As Integer
        Dim d As Integer
        Dim nm As Integer
        Dim Wr As Double
        Dim Wi As Double
        Dim Wcos As Double
        Dim Wsin As Double
        Dim ci As Double

        m2 = CInt(FFTN / 2)

        ' Bit-reversal reordering on the 1-based arrays: zero-based position j swaps with aa, its
        ' bit reversal, only when j < aa, so each pair swaps once. For FFTN = 8, 1 swaps with 4
        ' and 3 with 6.
        aa = m2
        For j = 1 To FFTN - 2
            If j < aa Then
                xx = xData(aa + 1)
                zz = zData(aa + 1)

                xData(aa + 1) = xData(j + 1)
                zData(aa + 1) = zData(j + 1)
                xData(j + 1) = xx
                zData(j + 1) = zz
            End If

            k = m2
            ' Adds one to aa in reversed bit order: high bits that are set are cleared, then the
            ' next bit is set.
            While k < aa + 1
                aa = aa - k
                k = CInt(k / 2)
            End While
            aa = aa + k
        Next j

        ' Stage j combines blocks of nm = 2^j points. The twiddle Wr + iWi starts at 1 and turns
        ' by -π/d for each k, giving a forward, unnormalised transform.
        For j = 1 To nn
            nm = CInt(2 ^ j)
            d = CInt(nm / 2)
            Wr = 1
            Wi = 0
            ci = pi / d
            Wcos = Math.Cos(ci)
            Wsin = -Math.Sin(ci)
            For k = 1 To d
                For i = k To FFTN - 1 Step nm
                    m = i + d
                    ' Butterfly: xx + izz is the twiddled upper point, subtracted into position m
                    ' and added into position i in place.
                    xx = xData(m) * Wr - zData(m) * Wi
                    zz = xData(m) * Wi + zData(m) * Wr
                    xData(m) = xData(i) - xx
                    zData(m) = zData(i) - zz
                    xData(i) = xData(i) + xx
                    zData(i) = zData(i) + zz
                Next i
                xx = Wr
                Wr = Wr * Wcos - Wi * Wsin
                Wi = xx * Wsin + Wi * Wcos
            Next k
        Next j

        Dim Dgree As Integer
        Dim dynum As Double
        ' dynum is the bin width; FFTN = 1024 and SamplT = 0.01 give about 0.0977 per bin.
        dynum = 1 / FFTN / SamplT
        For i = 1 To m2
            Dgree = 2
            If i = m2 Then
                Dgree = 1
            End If
            Dim DXY As Double
            ' The arrays are 1-based: xData(1) holds frequency 0, so frequency i·dynum is at i + 1.
            DXY = xData(i + 1) * xData(i + 1) + zData(i + 1) * zData(i + 1)
            ' One-sided spectrum: bins are doubled to add in the negative frequencies, and the
            ' Nyquist bin i = m2 is counted once.
            Sxx(i) = Dgree * 2 * SamplT / FFTN * DXY
        Next

        ' bb(m) is the m-th spectral moment, Σ Sxx·f^m·df. Sxx(0) is never filled, so the
        ' zero-frequency bin adds nothing.
        Dim bb(5) As Double
        For m = 0 To 4
            bb(m) = 0
            For i = 0 To m2
                bb(m) = bb(m) + Sxx(i) * (i * dynum) ^ m * dynum
            Next i
        Next m

        ' mean is reused to hold the zeroth moment, which is shown as the divergence.
        mean = bb(0)
        ' Mean period is √(m0/m2), and the bandwidth parameter is ε = √(1 − m2²/(m0·m4)).
        Tmean = Math.Sqrt(bb(0) / bb(2))
        bandwidth = Math.Sqrt(1 - bb(2) ^ 2 / bb(0) / bb(4))
        ' The peak search starts at bin 1; with strict > a tie keeps the lower frequency.
        Speak = Math.Abs(Sxx(1))
        fpeak = dynum
        For i = 1 To m2
            If Math.Abs(Sxx(i)) > Speak Then
                Speak = Math.Abs(Sxx(i))
                fpeak = i * dynum
            End If
        Next i
        MeanT.Text = Tmean.ToString("f3")
        '平均時間=Tmean
        Number.Text = waveCount.ToString
        '分析波個數=waveCount
        PeakS.Text = Speak.ToString("f3")
        '最大密度Speak=Speak
        Epsilon.Text = bandwidth.ToString("f3")
        '頻寬參數ε=Epsilon
        Diverge.Text = mean.ToString("f3")
        '分散σ=Divergence
        PeakF.Text = fpeak.ToString("f3")
        'POINT=fpeak

    End Sub

    ''' <summary>
    ''' Resets every input and output box, with the header-line count defaulting to 27.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If g1 IsNot Nothing Then
            ' g1 exists only after Button1 has drawn, so the clear is skipped before then.
            g1.Clear(SystemColors.Control)
        End If
        FileName.Text = " "
        EndP.Text = ""
        SampleTime.Text = ""
        SampleN.Text = ""
        '匯入:
        StartP.Text = ""
        LineH.Text = "27"
        '中間:
        MeanT.Text = " "
        Number.Text = " "
        DataN.Text = ""
        PeakS.Text = ""
        Epsilon.Text = ""
        Diverge.Text = ""
        PeakF.Text = ""
    End Sub

    Private Sub EndP_TextChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub SampleN_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click

    End Sub
End Class
End Namespace
