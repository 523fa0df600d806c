' Holds the main window's state, mostly Boolean flags and strings, plus a few object references.
' The constructor builds the form's controls. Dispose releases the component container before the
' base form cleans up.
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Management
Imports Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.Drawing
Imports System.Drawing.Printing
Imports GetAllFiles
Imports System.Data.SqlClient

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private errChk As Boolean = False

    Private chkStat As Boolean = False

    Public Position As New System.Drawing.Point

    Private startFormat As Boolean = False

    Public stopPro As Boolean = False
    Public stopProWords As Boolean = False

    Public step2On As Boolean = False
    Public step3On As Boolean = False
    Public step4On As Boolean = False

    Private RemoveSelected As Boolean = False

    Private pause As Boolean = True

    ''' <summary>
    ''' Typed as Object but starts out holding a boxed False, so code that reads it as a Boolean
    ''' must convert it.
    ''' </summary>
    Private stopProPowerpoints As Object = False

    Private transparentBG As Boolean = True

    Private FileToProcess As String = ""
    Private FileExtension As String = ""

    Private _currentListViewItem As System.Windows.Forms.ListViewItem = Nothing

    Private passChk As String = ""

    Private oDocChk As Object = Nothing
    Private foundText As Boolean = False
    Private _headerFooterFlag As Boolean = False

    Private bFound As Boolean = False
    Private fileWordList As String = ""

    Private doNotRepeat As Boolean = False

    Private _repeatCounter As Integer = 0

    Private filterStarted As Boolean = False

    Private source As String = ""

    ''' <summary>
    ''' InitializeComponent runs first so the controls exist before anything else touches the form.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is disposed even if disposing the components
        ' throws.
        Try
            ' This is skipped when disposing is False, which is the finalizer path, and when no
            ' container was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
