Imports System.Reflection
Imports System.Threading
Imports WindowsApplication

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's own default Main instance on the test's thread, as the modules do, and
''' answers its modal dialogs from a timer that runs inside the dialog's message loop.
''' </summary>
Module Ui

    ''' <summary>The default Main of this thread, shown (Form1_Load runs on the first Show).</summary>
    Function Shown() As Main
        Dim f As Main = Global.WindowsApplication.My.MyProject.Forms.Main
        If Not f.Visible Then f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Runs act on the next dialog that opens over Main.</summary>
    Sub WhenDialog(ByVal act As Action(Of Form))
        Dim t As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each d As Form In Application.OpenForms
                                   If Not TypeOf d Is Main AndAlso d.Visible Then
                                       t.Stop()
                                       act(d)
                                       Exit Sub
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Answers the next dialog by clicking its button with that text, after arming
    ''' what answers the dialog that follows it.</summary>
    Sub Answer(ByVal button As String, Optional ByVal thenAnswer As Action = Nothing)
        WhenDialog(Sub(d)
                       If thenAnswer IsNot Nothing Then thenAnswer()
                       Find(Of Button)(d, Function(b) b.Text = button).PerformClick()
                   End Sub)
    End Sub

    Function Find(Of T As Control)(ByVal parent As Control, ByVal match As Func(Of T, Boolean)) As T
        For Each c As Control In parent.Controls
            If TypeOf c Is T AndAlso match(CType(c, T)) Then Return CType(c, T)
            Dim inner As T = Find(Of T)(c, match)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    ''' <summary>Clears the list and puts those entries in it.</summary>
    Sub Fill(ByVal f As Main, ByVal ParamArray entries As String())
        f.listQR.Items.Clear()
        f.listQR.Items.AddRange(entries)
    End Sub

    Function Entries(ByVal f As Main) As String()
        Return f.listQR.Items.Cast(Of String)().ToArray()
    End Function

    ''' <summary>Presses a key in a control, through its KeyDown event.</summary>
    Sub Press(ByVal c As Control, ByVal key As Keys)
        Raise(c, "OnKeyDown", New KeyEventArgs(key))
    End Sub

    ''' <summary>Raises a control's event through its On method, as a user's action does.</summary>
    Sub Raise(ByVal c As Control, ByVal method As String, ByVal e As EventArgs)
        c.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ''' <summary>What picQR shows now.</summary>
    Function Picture(ByVal f As Main) As Bitmap
        Dim bmp As New Bitmap(f.picQR.Width, f.picQR.Height)
        f.picQR.DrawToBitmap(bmp, New Rectangle(0, 0, bmp.Width, bmp.Height))
        Return bmp
    End Function

    ''' <summary>The text of the QR code in that part of the image, or Nothing.</summary>
    Function Decode(ByVal img As Bitmap, ByVal area As Rectangle) As String
        Dim result = New ZXing.BarcodeReader().Decode(img.Clone(area, img.PixelFormat))
        Return If(result Is Nothing, Nothing, result.Text)
    End Function

    ''' <summary>Runs body on a new UI thread, with its own default Main and message queue.</summary>
    Sub OnNewThread(ByVal body As Action)
        Dim failure As Exception = Nothing
        Dim th As New Thread(Sub()
                                 Try
                                     body()
                                 Catch ex As Exception
                                     failure = ex
                                 End Try
                             End Sub)
        th.SetApartmentState(ApartmentState.STA)
        th.Start()
        th.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

End Module
