''' <summary>
''' Pairs a progress kind with its text; the constructor always sets both.
''' </summary>
Public Class ProgressUpdate
    Private m_value As String = ""
    Private m_progressType As ProgressType

    ''' <summary>
    ''' A string value to display with the progress update
    ''' </summary>
    Public Property Value() As String
        Get
            Return m_value
        End Get
        Set(ByVal value As String)
            m_value = value
        End Set
    End Property

    ''' <summary>
    ''' The kind of progress update. This determines how it is presented.
    ''' </summary>
    Public Property ProgressType() As ProgressType
        Get
            Return m_progressType
        End Get
        Set(ByVal value As ProgressType)
            m_progressType = value
        End Set
    End Property

    ''' <summary>
    ''' Value may be Nothing here; this class never replaces it with an empty string.
    ''' </summary>
    Public Sub New(ByVal ProgressType As ProgressType, ByVal Value As String)
        m_progressType = ProgressType
        m_value = Value
    End Sub
End Class
