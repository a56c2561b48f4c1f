' Wraps the PelleNia integration proxy together with the company, user and credential it
' authenticates with. The constructors store those values, either from direct arguments or from a
' lookup, and Reload builds a fresh proxy that carries them in its authentication header. Log.Add
' calls Reload after each successful write, so code holding a PelleNia reference across a log call
' must fetch it again.
Imports System.Web.Services
Imports CALDERIX.Fishbowl.Models
Imports CALDERIX
Imports CALDERIX.Fishbowl.Import
Imports System.Data.OleDb
Imports System.IO.Compression
Imports CALDERIX.Fishbowl.Client
Imports System.Windows.Forms

Public Class WebService
    Private m_JobSync As New ws.Integration
    Private auth As New ws.Authentication
    Private m_UserID As Integer
    Private m_PasswordHash As String
    Private m_CompanyID As Integer = 0

    Public ReadOnly Property PelleNia() As ws.Integration
        Get
            Return m_JobSync
        End Get
    End Property

    Public Sub New(ByVal CompanyID As Integer, ByVal UserID As Integer, ByVal PasswordHash As String)
        m_CompanyID = CompanyID
        m_UserID = UserID
        m_PasswordHash = PasswordHash
        Reload()
    End Sub
    ''' <summary>
    ''' Resolves the company from the username and password, then confirms the user with
    ''' TestConnection. Any failure leaves company, user and credential at 0, 0 and empty.
    ''' </summary>
    Public Sub New(ByVal Username As String, ByVal Password As String)
        Dim companyId As Integer = 0
        Dim userId As Integer = 0

        companyId = m_JobSync.GetCompanyIDByCredentials(Username, Password)
        ' Returning here skips Reload, so PelleNia keeps the proxy used for the lookup, without
        ' authentication.
        If companyId = 0 Then
            m_CompanyID = 0
            m_UserID = 0
            m_PasswordHash = ""
            Return
        Else
            ' A nonzero result is the user id, and zero means the check failed.
            userId = m_JobSync.TestConnection(Username, Password, companyId)
            If userId <> 0 Then
                m_CompanyID = companyId
                m_UserID = userId
                m_PasswordHash = Password
            Else
                m_CompanyID = 0
                m_UserID = 0
                m_PasswordHash = ""
            End If
        End If
        Reload()
    End Sub

    Public ReadOnly Property UserID() As Integer
        Get
            Return m_UserID
        End Get
    End Property

    Public ReadOnly Property PasswordHash() As String
        Get
            Return m_PasswordHash
        End Get
    End Property

    Public ReadOnly Property CompanyID() As Integer
        Get
            Return m_CompanyID
        End Get
    End Property


    ''' <summary>
    ''' Disposes the current proxy and builds a new one, so instances read from PelleNia before this
    ''' call are disposed.
    ''' </summary>
    Public Sub Reload()
        Close()
        m_JobSync = New ws.Integration
        ' Timeout is in milliseconds, so 1800000 allows thirty minutes per call.
        m_JobSync.Timeout = 1800000
        auth = New ws.Authentication()
        ' The header copies the fields as they are now, so any later change to them needs another
        ' Reload to reach the proxy.
        auth.UserID = m_UserID
        auth.PasswordHash = m_PasswordHash
        auth.CompanyID = m_CompanyID
        m_JobSync.AuthenticationValue = auth
    End Sub
    ''' <summary>
    ''' Disposes the proxy without clearing m_JobSync, so PelleNia still returns the disposed proxy
    ''' until Reload runs.
    ''' </summary>
    Public Sub Close()
        If m_JobSync IsNot Nothing Then m_JobSync.Dispose()
    End Sub

End Class
