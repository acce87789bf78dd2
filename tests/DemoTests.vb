''' <summary>
''' Shows the trial window as the program does, so that its Load reads or writes the expiry file at
''' the program's own path; each test starts and ends with no expiry file.
''' </summary>
Public Class DemoTests
    Implements IDisposable

    Private ReadOnly path As String = Application.StartupPath & "\System"
    Private frm As New demo

    Public Sub New()
        RemoveExpiryFile()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        frm.Dispose()
        RemoveExpiryFile()
    End Sub

    Private Sub RemoveExpiryFile()
        If File.Exists(path) Then
            File.SetAttributes(path, FileAttributes.Normal)
            File.Delete(path)
        End If
    End Sub

    ''' <summary>
    ''' Stores the expiry date encoded as demo writes it, then shows the window.
    ''' </summary>
    Private Sub ShowWithExpiry(ByVal expiry As Date)
        File.WriteAllText(path, frm.Crypt(expiry.ToShortDateString) & vbCrLf)
        frm.Show()
    End Sub

    Private Function Text(ByVal name As String) As String
        Return frm.Controls(name).Text
    End Function

    <Fact>
    Public Sub FirstRunStoresExpiryThirtyDaysAhead()
        frm.Show()

        Assert.Equal(DateTime.Now.AddDays(30).ToShortDateString, frm.Crypt(File.ReadAllLines(path)(0)))
        Assert.Equal("This trial expires in 30 days!!", Text("Label1"))
        Assert.Equal("Continue", Text("btnC"))
        Assert.True(frm.Controls("btnC").Enabled)
    End Sub

    <Fact>
    Public Sub LastDayUsesSingularDay()
        ShowWithExpiry(Date.Today.AddDays(1))

        Assert.Equal("This trial expires in 1 day!!", Text("Label1"))
    End Sub

    <Fact>
    Public Sub ExpiryDateItselfHasExpired()
        ShowWithExpiry(Date.Today)

        Assert.Equal("This trial has expired!!", Text("Label1"))
        Assert.Equal("Exit", Text("btnC"))
        Assert.True(frm.Controls("btnC").Enabled)
    End Sub

    <Fact>
    Public Sub CryptMovesEachCharacterBy128AndUndoesItself()
        Assert.Equal(ChrW(177) & ChrW(175), frm.Crypt("1/"))
        Assert.Equal("01/17/2027", frm.Crypt(frm.Crypt("01/17/2027")))
    End Sub

    <Fact>
    Public Sub ContinueOpensMainWindowAndClosesWithIt()
        Dim opened As Boolean = False
        ShowWithExpiry(Date.Today.AddDays(30))
        ' ShowDialog blocks, so the main window is closed from a call queued before it opens.
        frm.BeginInvoke(New MethodInvoker(Sub()
                                              Dim main As Form = Application.OpenForms("Form1")
                                              opened = main IsNot Nothing AndAlso main.Visible
                                              main.Close()
                                          End Sub))

        CType(frm.Controls("btnC"), Button).PerformClick()

        Assert.True(opened)
        Assert.True(frm.IsDisposed)
    End Sub
End Class
