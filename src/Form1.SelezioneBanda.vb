' Partial form code that narrows the custom spot view to one band, raises the window when a tray
' balloon tip is clicked, and disposes the form's components. The band handler clears every custom
' band flag in My.Settings, sets the one matching ShowOnlyBand, and saves the settings. It then
' calls custom() and contatori() and switches to the custom spot tab.
Imports System.Media
Imports System.Net.Sockets
Imports System.ComponentModel
Imports System.Threading.Thread
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Runtime.InteropServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabControlSPOT As System.Windows.Forms.TabControl
    Friend WithEvents TabPageCUSTOM As System.Windows.Forms.TabPage

    ''' <summary>
    ''' Clearing all thirteen flags first means that at most one flag is True afterwards, so any
    ''' earlier multi-band selection is dropped.
    ''' </summary>
    Private Sub SelezionaUnaSolaBanda(sender As System.Object, e As System.EventArgs) Handles OnlyThisBandToolStripMenuItem.Click
        'reset Custom Band
        My.Settings.custom160 = False
        My.Settings.custom80 = False
        My.Settings.custom60 = False
        My.Settings.custom40 = False
        My.Settings.custom30 = False
        My.Settings.custom20 = False
        My.Settings.custom17 = False
        My.Settings.custom15 = False
        My.Settings.custom12 = False
        My.Settings.custom10 = False
        My.Settings.custom6 = False
        My.Settings.custom4 = False
        My.Settings.customVU = False
        ' If ShowOnlyBand matches none of these labels, every flag stays False and that state is
        ' still saved.
        Select Case ShowOnlyBand
            Case "160Mt"
                My.Settings.custom160 = True
            Case "80Mt"
                My.Settings.custom80 = True
            Case "60Mt"
                My.Settings.custom60 = True
            Case "40Mt"
                My.Settings.custom40 = True
            Case "30Mt"
                My.Settings.custom30 = True
            Case "20Mt"
                My.Settings.custom20 = True
            Case "17Mt"
                My.Settings.custom17 = True
            Case "15Mt"
                My.Settings.custom15 = True
            Case "12Mt"
                My.Settings.custom12 = True
            Case "10Mt"
                My.Settings.custom10 = True
            Case "6Mt"
                My.Settings.custom6 = True
            Case "4Mt"
                My.Settings.custom4 = True
            Case "V-U-SHF"
                My.Settings.customVU = True
        End Select
        ' Saving writes the selection to the user settings before custom() and contatori() run.
        My.Settings.Save()
        custom()
        contatori()
        ' The outer tab is selected before the inner one, so the custom page becomes visible.
        TabControlMAIN.SelectedTab = TabPageSPOT
        TabControlSPOT.SelectedTab = TabPageCUSTOM
    End Sub

    Private Sub NotifyIcon1_BalloonTipClicked(sender As Object, e As EventArgs) Handles NotifyIcon1.BalloonTipClicked
        Me.BringToFront()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if components.Dispose throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
