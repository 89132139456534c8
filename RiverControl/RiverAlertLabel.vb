' Animates the background of a label between white and aquamarine while the fnActionPoint flag is
' set. Setting the flag starts a worker thread that fades each RGB channel toward a target colour
' in 21 steps, sleeping between steps. If the flag is still set when a fade ends, the worker swaps
' the target and starts a new thread. Clearing the flag aborts the running worker and sets the
' colour back to white.
Imports System.Drawing.Drawing2D
Imports System.Threading
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

<ToolboxBitmap(GetType(Label))>
Public Class RiverAlertLabel
    Inherits Label

    Dim CC As Thread
    Dim blnActPoint As Boolean = False
    ''' <summary>
    ''' Flag value saved by fnActionPointAutoStop so that fnActionPointAutoPlay can restore it.
    ''' </summary>
    Dim blnTempActPoint As Boolean = False
    Dim intDelay As Integer = 10
    ''' <summary>
    ''' The colour the current fade moves toward. It swaps between white and aquamarine after each
    ''' fade.
    ''' </summary>
    Dim colTargetColor As Color

    Public Sub New()
        MyBase.New()

        Me.AutoSize = False
        Me.TextAlign = ContentAlignment.MiddleLeft
        Me.DoubleBuffered = True 'Reduces flickering

    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        MyBase.Dispose(disposing)
        ' Clearing the flag stops the worker from starting another fade once the current fade
        ' ends.
        blnActPoint = False
    End Sub

    Public Property fnActionPoint As Boolean
        Get
            Return blnActPoint
        End Get
        Set(value As Boolean)
            ' Returning early on an unchanged value stops a repeated True from starting a second
            ' worker.
            If blnActPoint = value Then Return
            blnActPoint = value

            If blnActPoint Then
                Me.BackColor = Color.White
                colTargetColor = Color.Aquamarine
                fnCallThread()
            Else
                If CC IsNot Nothing AndAlso CC.IsAlive Then
                    CC.Abort()
                End If

                Me.BackColor = Color.White
                colTargetColor = Color.White
            End If
        End Set
    End Property

    Public Property fnDelayTime As Integer
        Get
            Return intDelay
        End Get
        Set(value As Integer)
            ' Only the top is capped, so values above 50 ms become 50 and smaller values pass
            ' through.
            If value > 50 Then value = 50
            intDelay = value
        End Set
    End Property

    ''' <summary>
    ''' If this was never called, fnActionPointAutoPlay restores False.
    ''' </summary>
    Public Sub fnActionPointAutoStop()
        blnTempActPoint = blnActPoint
        fnActionPoint = False
    End Sub

    Public Sub fnActionPointAutoPlay()
        fnActionPoint = blnTempActPoint
    End Sub

    Private Sub fnCallThread()
        Try
            ' No worker starts in the designer, so the animation only shows at run time.
            If Me.DesignMode Then Return

            CC = New Thread(AddressOf fnColorChange)
            CC.Name = "AlphaColor"
            CC.IsBackground = False
            CC.Start()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub fnColorChange()
        Dim baseR As Byte
        Dim baseG As Byte
        Dim baseB As Byte

        Dim incR As Short = 1
        Dim incG As Short = 1
        Dim incB As Short = 1

        Dim cnt As Integer = 0

        baseR = Me.BackColor.R
        baseG = Me.BackColor.G
        baseB = Me.BackColor.B

        ' Example: from white (255,255,255) toward aquamarine (127,255,212), 21 steps leave
        ' (129,255,213). The return fade then reaches 255 on the red channel exactly.
        incR = 6
        incG = 1
        incB = 2

        Try
            While Not cnt = 21
                If baseR < colTargetColor.R Then
                    baseR += incR
                    If baseR > colTargetColor.R Then baseR = colTargetColor.R
                Else
                    baseR -= incR
                    If baseR < colTargetColor.R Then baseR = colTargetColor.R
                End If

                If baseG < colTargetColor.G Then
                    baseG += incG
                    If baseG > colTargetColor.G Then baseG = colTargetColor.G
                Else
                    baseG -= incG
                    If baseG < colTargetColor.G Then baseG = colTargetColor.G
                End If

                If baseB < colTargetColor.B Then
                    baseB += incB
                    If baseB > colTargetColor.B Then baseB = colTargetColor.B
                Else
                    baseB -= incB
                    If baseB < colTargetColor.B Then baseB = colTargetColor.B
                End If

                Me.BackColor = Color.FromArgb(baseR, baseG, baseB)
                ' A step that lands exactly on white is painted aquamarine instead.
                If Me.BackColor.ToArgb = Color.White.ToArgb Then

                    Me.BackColor = Color.Aquamarine
                End If

                cnt += 1
                Thread.Sleep(intDelay)
            End While
        Catch ex As OverflowException

        Catch ex As Exception

        End Try

        ' Each fade runs on a new thread, so the animation continues as a chain of threads until
        ' the flag is cleared.
        If blnActPoint Then
            If colTargetColor.ToArgb = Color.White.ToArgb Then
                colTargetColor = Color.Aquamarine
            Else
                colTargetColor = Color.White
            End If

            fnCallThread()
        End If

    End Sub
End Class
