Imports System.Runtime.InteropServices

''' <summary>Provides access to time values smaller than 1 ms.</summary>
Public Class MicroTimerEventArgs
    Inherits EventArgs

    ''' <summary>Gets the timer count.</summary>
    Public Property TimerCount() As Integer
        Get
            Return m_TimerCount
        End Get
        Private Set(value As Integer)
            m_TimerCount = value
        End Set
    End Property
    Private m_TimerCount As Integer

    ''' <summary>Gets the elapsed microseconds.</summary>
    Public Property ElapsedMicroseconds() As Long
        Get
            Return m_ElapsedMicroseconds
        End Get
        Private Set(value As Long)
            m_ElapsedMicroseconds = value
        End Set
    End Property
    Private m_ElapsedMicroseconds As Long

    ''' <summary>Gets the microtimer timer late by property.</summary>
    ''' <value>The microtimer timer late by property.</value>
    Public Property TimerLateBy() As Long
        Get
            Return m_TimerLateBy
        End Get
        Private Set(value As Long)
            m_TimerLateBy = value
        End Set
    End Property
    Private m_TimerLateBy As Long

    ''' <summary>Gets the callback function execution time.</summary>
    Public Property CallbackFunctionExecutionTime As Long
        Get
            Return m_CallbackFunctionExecutionTime
        End Get
        Private Set(value As Long)
            m_CallbackFunctionExecutionTime = value
        End Set
    End Property
    Private m_CallbackFunctionExecutionTime As Long

    ''' <summary>Creates a new MicroTimerEventArgs instance.</summary>
    ''' <param name="timerCount__1">The timer signal count.</param>
    ''' <param name="elapsedMicroseconds__2">The elapsed microseconds.</param>
    ''' <param name="timerLateBy__3">The microtimer timer late by.</param>
    ''' <param name="callbackFunctionExecutionTime__4">The callback function execution time.</param>
    Public Sub New(ByVal timerCount__1 As Integer, ByVal elapsedMicroseconds__2 As Long, ByVal timerLateBy__3 As Long, ByVal callbackFunctionExecutionTime__4 As Long)
        ' Setters are private, so these values are fixed once the instance is created.
        Me.TimerCount = timerCount__1
        Me.ElapsedMicroseconds = elapsedMicroseconds__2
        Me.TimerLateBy = timerLateBy__3
        Me.CallbackFunctionExecutionTime = callbackFunctionExecutionTime__4
    End Sub
End Class

''' <summary>Implements a stopwatch that can measure extremely short time 
''' intervals based off the high precision query performance counter.</summary>
Public Class MicroStopwatch
    Inherits Stopwatch
    ' Microseconds per tick. This value depends on the system/hardware
    ' and is calculated once in the constructor.
    Private ReadOnly _microSecPerTick As Double

    ''' <summary>Initializes a new instance of the MicroStopwatch class.</summary>
    Public Sub New()
        ' Stopwatch.Frequency is ticks per second. For example, 10,000,000 ticks per second gives
        ' 0.1 microseconds per tick.
        Me._microSecPerTick = 1000000L / Stopwatch.Frequency

        ' Without the high-resolution counter, ticks come from the coarser system timer, so
        ' microsecond readings would mean little. Construction therefore fails instead.
        If Not Stopwatch.IsHighResolution Then
            Throw New Exception("On this system the high-resolution " & "performance counter is not available")
        End If
    End Sub

    ''' <summary>Gets the elapsed microseconds.</summary>
    Public ReadOnly Property ElapsedMicroseconds() As Long
        Get
            ' ElapsedTicks counts raw counter ticks, not TimeSpan ticks, which is why it is scaled
            ' by the per-tick factor. For example, 2,500 ticks at 0.1 microseconds per tick gives
            ' 250 microseconds. CLng rounds to the nearest whole microsecond.
            Return CLng((Me.ElapsedTicks * Me._microSecPerTick))
        End Get
    End Property
End Class
