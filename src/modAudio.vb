Option Explicit On

Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.Strings


Module modAudio

    ' * Constants used with the sndPlaySound function
    Public Const SND_SYNC As Long = &H0        ' * play synchronously (default)
    Public Const SND_ASYNC As Long = &H1       ' * play asynchronously
    Public Const SND_NODEFAULT As Long = &H2   ' * silence (!default) if sound not found
    Public Const SND_LOOP As Long = &H8        ' * loop the sound until next sndPlaySound
    Public Const SND_NOSTOP As Long = &H10     ' * don't stop any currently playing sound
    Public Const SND_NOWAIT As Long = &H2000   ' * don't wait if the driver is busy
    Public Const SND_ALIAS As Long = &H10000   ' ** name is an alias name of a sound
    '       call ini file instead of using registry

    Public Const BEEP_SOUND As String = "\audio\interface\beep.wav"
    Public Const CHIME_SOUND As String = "\audio\interface\chime.wav"
    Public Const EMAIL_SOUND As String = "\audio\interface\email.wav"
    Public Const PHONEANSWER_SOUND As String = "\audio\interface\pickup.wav"
    Public Const PHONEHANGUP_SOUND As String = "\audio\interface\hangup.wav"
    Public Const PHONEWAIT_SOUND As String = "\audio\interface\tone.wav"
    Public Const PHONERING_SOUND As String = "\audio\interface\phone.wav"

    Public Declare Auto Function sndPlaySound Lib "WINMM.DLL" Alias _
     "sndPlaySound" (ByVal FileName As String, ByVal Options As Integer) As Integer

    Public Sub PlayNonLoopSound(ByVal bInterrupt As Boolean, ByVal sPath As String)

        ' The e-mail pop-up is shown before the sound check, so it appears even when sound is
        ' switched off.
        If sPath = EMAIL_SOUND Then
            frmEmailPopup.Show()
            frmEmailPopup.Focus()
        End If

        If g_iSound = 0 Then Exit Sub
        ' Paths are relative to the application folder, and the sound constants already start with
        ' a backslash. SND_ASYNC returns at once.
        sndPlaySound(My.Application.Info.DirectoryPath & sPath, SND_ASYNC)

    End Sub
    Public Sub PlayLoopSound(ByVal bInterrupt As Boolean, ByVal sPath As String)

        If g_iSound = 0 Then Exit Sub
        ' The sound repeats until the next sndPlaySound call, which StopLoopSound makes.
        sndPlaySound(My.Application.Info.DirectoryPath & sPath, SND_LOOP Or SND_ASYNC)

    End Sub

    Public Sub StopLoopSound()

        If g_iSound = 0 Then Exit Sub
        ' Any new sndPlaySound call ends a loop started by PlayLoopSound.
        sndPlaySound(" ", SND_SYNC Or SND_NODEFAULT)

    End Sub
    Public Sub StopGameSounds()
        ' I expect we will have sounds that we need to let play through entirely
        If g_iSound = 0 Then Exit Sub
        sndPlaySound("", SND_SYNC)

    End Sub
End Module
