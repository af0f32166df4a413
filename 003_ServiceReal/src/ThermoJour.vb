' Progress window that fades in, shows a status label and a colored log with the newest entry on
' top, blocks until the user presses OK, and fades out again. Callers use it in order: ShowMe,
' then InsertLabel and InsertTexte as work proceeds, Wait to hold for acknowledgement, and HideMe.
' The only state shared between methods and the OK handler is gThermoEvt.
Imports System
Imports System.Windows.Forms
Imports System.Threading
Imports System.Math
Imports ServiceReal.ModMain

Public Class ThermoJour

    ''' <summary>
    ''' Zero while Wait is polling; the OK click sets it to 1, which ends Wait's loop.
    ''' </summary>
    Dim gThermoEvt As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub ShowMe()
        ProgressBar1.Value = 0
        Me.Opacity = 0
        Me.Show()
        Me.Activate()

        Dim i As Integer
        ' Eleven steps of 0.1 opacity, 50 ms apart, so the fade-in takes about half a second while
        ' DoEvents keeps the form painting.
        For i = 0 To 10
            Me.Opacity = i / 10
            Application.DoEvents()
            Thread.Sleep(50)
        Next i

    End Sub

    Public Sub Wait()
        ' gErrFileName comes from ModMain; a non-empty value reveals the detail button.
        If gErrFileName <> "" Then
            BtDetail.Visible = True
        End If
        BtOk.Enabled = True
        gThermoEvt = 0
        ' Polls every 500 ms and pumps messages so the OK click handler can run; the loop may
        ' react up to half a second after the click.
        Do
            Application.DoEvents()
            Thread.Sleep(500)
        Loop While gThermoEvt = 0
        BtOk.Enabled = False

    End Sub

    Public Sub HideMe()
        Thread.Sleep(1000)

        If Me.Visible Then
            Dim i As Integer
            For i = 10 To 0 Step -1
                Me.Opacity = i / 10
                Application.DoEvents()
                Thread.Sleep(50)
            Next i

            Me.Hide()
        End If


    End Sub

    Public Sub InsertLabel(ByVal aText As String)
        Me.ProgressBar1.Value = 0

        Me.Label.Text = aText
        Me.Label.Refresh()
        Me.Label.Update()
    End Sub


    ''' <summary>
    ''' Prepends aText: the existing content is saved as RTF, the box is reset to the new text plus
    ''' CrLf, the new first line is colored, and the saved RTF is appended so older entries keep
    ''' their colors.
    ''' </summary>
    Public Sub InsertTexte(ByVal aText As String, ByVal aColor As Color)
        Dim pntFinDernier As Integer
        Dim sTextDernier As String

        If Me.TextBox1.Text <> "" Then
            Me.TextBox1.SelectAll()

            sTextDernier = Me.TextBox1.Rtf
            Me.TextBox1.Clear()

            Me.TextBox1.SelectionColor = Color.Black
            Me.TextBox1.Text = aText & vbCrLf

            ' If aText itself contains CrLf, only its part before the first CrLf gets aColor.
            pntFinDernier = aText.IndexOf(vbCrLf)
            If pntFinDernier > -1 Then
                Me.TextBox1.Select(0, pntFinDernier)
            Else
                Me.TextBox1.Select(0, Me.TextBox1.Text.Length)
            End If

            Me.TextBox1.SelectionColor = aColor

            ' Collapsing the selection to the end makes SelectedRtf insert the old content instead
            ' of replacing the colored text.
            Me.TextBox1.Select(Me.TextBox1.Text.Length, 0)
            Me.TextBox1.SelectedRtf = sTextDernier
            Me.TextBox1.Select(0, 0)

            Me.TextBox1.Refresh()
            Me.TextBox1.Update()
        Else
            Me.TextBox1.SelectionColor = aColor
            Me.TextBox1.Text = aText
            Me.TextBox1.Select(0, 0)

            Me.TextBox1.Refresh()
            Me.TextBox1.Update()
        End If

    End Sub

    Private Sub BtOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtOk.Click
        gThermoEvt = 1
    End Sub

    Private Sub BtDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtDetail.Click
    End Sub

End Class
