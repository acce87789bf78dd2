Imports System.IO

''' <summary>
''' Borderless trial form that reads the stored expiry date when it loads and enables either
''' Continue or Exit on btnC.
''' </summary>
Public Class demo

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Adds 128 to character codes below 128 and subtracts 128 from codes above it, so applying it
    ''' twice restores the text; for example "1" (49) becomes 177 and then 49 again, which lets the
    ''' same function both encode and decode.
    ''' </summary>
    Overloads Function Crypt(ByVal Text As String) As String
        Dim TextLen, CharCount As Integer
        Dim ScanChar As String
        TextLen = Len(Text)

        For CharCount = 1 To TextLen
            If Asc(Mid(Text, CharCount, 1)) < 128 Then
                ScanChar = Asc(Mid(Text, CharCount, 1)) + 128
            Else
                If Asc(Mid(Text, CharCount, 1)) > 128 Then
                    ScanChar = Asc(Mid(Text, CharCount, 1)) - 128
                End If
            End If
            Mid(Text, CharCount, 1) = Chr(ScanChar)
        Next

        Crypt = Text
    End Function

    ''' <summary>
    ''' Whole days from today until the stored expiry date; zero or less means the trial has
    ''' expired.
    ''' </summary>
    Private cnt As Integer

    Private Sub demo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' The file is written only when it is missing, so the expiry date is set on the first run
        ' and only read on later runs.
        If Not System.IO.File.Exists(Application.StartupPath & "\System") Then
            Dim Jobs As StreamWriter = New StreamWriter(Application.StartupPath & "\System", False)
            Jobs.WriteLine(Crypt(DateTime.Now.AddDays(30).ToShortDateString))
            Jobs.Close()
            ' Attributes are applied after the writer closes, because ReadOnly would block
            ' writing.
            Dim Attr As FileAttributes = FileAttributes.Hidden Or FileAttributes.System Or FileAttributes.Compressed Or FileAttributes.ReadOnly
            File.SetAttributes(Application.StartupPath & "\System", Attr)
        End If


        ' Open file
        Dim stream As StreamReader
        Dim infile As String
        stream = New StreamReader(Application.StartupPath & "\System")
        ' Only the first line is read, and it is decoded back into a short date string.
        infile = Crypt(stream.ReadLine())

        Dim Date1, Date2 As Date
        ' Set date1 to todays date.
        Date1 = CDate(DateTime.Now.ToShortDateString)
        ' Set date2 to the date read from the dat file.
        Date2 = CDate(infile)


        ' Close file
        stream.Close()

        ' Calculate no. of days between
        cnt = DateDiff(DateInterval.Day, Date1, Date2)

        lblDays.Text = ("This trial of Desktop USB Security Key will run for 30 Days.") & vbCrLf & vbCrLf & ("You may purchase the product by clicking on the link below.") & vbCrLf & vbCrLf & ("Thank you for evaluating Desktop USB Security Key!!")

        ' Expiring 30 days ahead gives 30 on the first day and 1 on the last day, which uses the
        ' singular "day"; on the expiry date itself the value is 0, which counts as expired.
        If cnt > 1 Then
            Label1.Text = "This trial expires in " & cnt & " days!!"
            btnC.Enabled = True
        End If

        If cnt = 1 Then
            Label1.Text = "This trial expires in " & cnt & " day!!"
            btnC.Enabled = True
        End If

        If cnt < 1 Then
            Timer1.Enabled = False
            lblCount.Visible = False
            Label1.Text = ("This trial has expired!!")

            ' btnC_Click reads this caption to choose exiting over opening the main window.
            btnC.Text = ("Exit")
            btnC.Enabled = True
        End If


    End Sub
    Public Function CheckForExistingInstance() As Boolean
        If Process.GetProcessesByName( _
        "dongle").Length > 1 Then
            Application.Exit()
        End If
    End Function

    Dim x As Integer

    ''' <summary>
    ''' Each tick adds 1000 to x, which matches the timer's 1000 ms interval; the eleventh tick
    ''' shows "Wait 0", stops the timer and enables btnC.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        x = x + 1000
        Select Case x
            Case 1000
                lblCount.Text = "Wait 10"

            Case 2000
                lblCount.Text = "Wait 9"

            Case 3000
                lblCount.Text = "Wait 8"

            Case 4000
                lblCount.Text = "Wait 7"

            Case 5000
                lblCount.Text = "Wait 6"

            Case 6000
                lblCount.Text = "Wait 5"

            Case 7000
                lblCount.Text = "Wait 4"

            Case 8000
                lblCount.Text = "Wait 3"

            Case 9000
                lblCount.Text = "Wait 2"

            Case 10000
                lblCount.Text = "Wait 1"

            Case 11000
                lblCount.Text = "Wait 0"
                Timer1.Enabled = False
                btnC.Enabled = True
        End Select
    End Sub


    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("http://shop.example/buy")
        Application.Exit()
    End Sub

    Private Sub btnC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnC.Click
        If btnC.Text = "Exit" Then
            Application.Exit()
        Else
            ' ShowDialog blocks until Form1 closes, while this form stays hidden.
            Dim myForm As New Form1
            Me.Hide()
            myForm.ShowDialog()
            Me.Close()
        End If

    End Sub

    Private Sub lblDays_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDays.Click

    End Sub

    ''' <summary>
    ''' The form has no border, so this "X" label serves as its close button.
    ''' </summary>
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        Application.Exit()
    End Sub
End Class
