''' <summary>
''' A user control that animates two progress bars from a timer started when the control loads, and
''' mirrors two caller-set strings into labels on every tick. The properties only store values in
''' fields, and each tick reads those fields, so changes appear on the next tick.
''' </summary>
Public Class progresbar
    Dim valAlt As Int32 = 0
    Dim valUst As Int32 = 0
    Dim valAlt_yazi As String = ""
    Dim valUst_yazi As String = ""
    Dim barColor As Color = Color.Blue

    Private Sub progresbar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' One millisecond is requested, but Windows Forms timers fire less often in practice, so
        ' steps come at a coarser rate.
        Timer1.Interval = 1
        Timer1.Enabled = True
    End Sub

#Region "Properties"

    Public Property ValueAlt() As Int32
        Get

            Return valAlt
        End Get
        Set(ByVal value As Int32)
            valAlt = value


        End Set
    End Property

    Public Property ValueUst() As Int32
        Get

            Return valUst
        End Get
        Set(ByVal value As Int32)
            valUst = value


        End Set
    End Property

    Public Property ValueAlt_yazi() As String
        Get

            Return valAlt_yazi
        End Get
        Set(ByVal value As String)
            valAlt_yazi = value


        End Set
    End Property

    Public Property ValueUst_yazi() As String
        Get

            Return valUst_yazi
        End Get
        Set(ByVal value As String)
            valUst_yazi = value


        End Set
    End Property

    Public Property ProgressBarColor() As Color
        Get
            Return barColor
        End Get
        Set(ByVal value As Color)
            barColor = value
            Me.Invalidate()
        End Set
    End Property

#End Region

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick


        ' One step per tick from 0 reaches 100 on the hundredth tick, then stops.
        If progdeger.Value < 100 Then
            progdeger.Value += 1
        End If
        lblSuan.Text = valAlt_yazi
        lblIlerleme.Text = valUst_yazi
        ' Climbs one unit per tick toward ValueUst. Lowering ValueUst below the current value
        ' leaves the bar where it is, because nothing here decrements it.
        If Progtoplam.Value < valUst Then
            Progtoplam.Value += 1
        End If

    End Sub
End Class
