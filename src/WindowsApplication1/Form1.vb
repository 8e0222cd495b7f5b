' Declares the form's designer half. It holds fields for the picture boxes, labels, buttons, text
' boxes, timers and panel, plus a components container and a Dispose override that releases the
' container when the form is disposed. Because the class is Partial, its other declarations can
' use these fields directly. Each field is declared WithEvents, so handlers bind to it with
' Handles clauses. Dispose releases the owned components before handing control to the base Form.
Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "VARIABILI"



    'COSTANTI DI STATO DEL GIOCATORE


    'VARIABILI DI GIOCO
    'CONTROLLANO SE IL GIRO E' TERMINATO


    'VARIABILI PER IL LAVORO
    Private cGiocatoreVincitoreAllIn As Boolean


    'VARIABILE PER IL TIMER SUL PIATTO CHE AUMENTA

    'VARIABILI PER I TEST 

#End Region

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from the finalizer, so managed objects such as
        ' the container are left alone because they may already be finalized. The IsNot Nothing
        ' test skips this step when no container was ever assigned.
        If disposing AndAlso components IsNot Nothing Then
            ' Disposing the container disposes each component it holds, so everything registered
            ' in it is released together with the form.
            components.Dispose()
        End If
        ' The base call comes last so the form's own handle and child controls are released after
        ' the owned components. It runs on both the disposing path and the finalizer path.
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field lets methods of this class attach to the control's events with a
    ''' Handles clause. Assigning a different control to the field moves those handlers to it.
    ''' Friend access makes the controls reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents PIC5F As System.Windows.Forms.PictureBox
    Friend WithEvents PIC5P As System.Windows.Forms.PictureBox
    Friend WithEvents PIC5Q As System.Windows.Forms.PictureBox
    Friend WithEvents PIC5C As System.Windows.Forms.PictureBox
    Friend WithEvents PICQF As System.Windows.Forms.PictureBox
    Friend WithEvents PICQP As System.Windows.Forms.PictureBox
    Friend WithEvents PICQQ As System.Windows.Forms.PictureBox
    Friend WithEvents PICQC As System.Windows.Forms.PictureBox
    Friend WithEvents PICJF As System.Windows.Forms.PictureBox
    Friend WithEvents PICJP As System.Windows.Forms.PictureBox
    Friend WithEvents PICJQ As System.Windows.Forms.PictureBox
    Friend WithEvents PICJC As System.Windows.Forms.PictureBox
    Friend WithEvents PICDF As System.Windows.Forms.PictureBox
    Friend WithEvents PICDP As System.Windows.Forms.PictureBox
    Friend WithEvents PICDQ As System.Windows.Forms.PictureBox
    Friend WithEvents PICDC As System.Windows.Forms.PictureBox
    Friend WithEvents PIC9F As System.Windows.Forms.PictureBox
    Friend WithEvents PIC9P As System.Windows.Forms.PictureBox
    Friend WithEvents PIC9Q As System.Windows.Forms.PictureBox
    Friend WithEvents PIC9C As System.Windows.Forms.PictureBox
    Friend WithEvents PICKF As System.Windows.Forms.PictureBox
    Friend WithEvents PICKP As System.Windows.Forms.PictureBox
    Friend WithEvents PICKQ As System.Windows.Forms.PictureBox
    Friend WithEvents PICKC As System.Windows.Forms.PictureBox
    Friend WithEvents PICTav3 As System.Windows.Forms.PictureBox
    Friend WithEvents PICTav4 As System.Windows.Forms.PictureBox
    Friend WithEvents LBLSPiatto As System.Windows.Forms.Label
    Friend WithEvents LBLPiatto As System.Windows.Forms.Label
    Friend WithEvents CmdVedo As System.Windows.Forms.Button
    Friend WithEvents CMDGioco As System.Windows.Forms.Button
    Friend WithEvents CMDLascia As System.Windows.Forms.Button
    Friend WithEvents TXTPuntata As System.Windows.Forms.TextBox
    Friend WithEvents PICMazziere As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, so its handlers can change these
    ''' controls directly without Invoke. It only fires while that thread's message loop is running.
    ''' </summary>
    Friend WithEvents TimerPrimeDueCarte As System.Windows.Forms.Timer
    Friend WithEvents LBLDecisioneGiocatore As System.Windows.Forms.Label
    Friend WithEvents TimerCartaSingola As System.Windows.Forms.Timer
    Friend WithEvents CMDAumentaPuntata As System.Windows.Forms.Button
    Friend WithEvents CMDDiminuisciPuntata As System.Windows.Forms.Button
    Friend WithEvents LBLPuntata As System.Windows.Forms.Label
    Friend WithEvents TimerRilancio As System.Windows.Forms.Timer
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Giocatore0 As System.Windows.Forms.Label
    Friend WithEvents PICRetro As System.Windows.Forms.PictureBox
    Friend WithEvents PICRetroA As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LBLScrittaMazz As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Carte1 As System.Windows.Forms.Label
    Friend WithEvents Carte2 As System.Windows.Forms.Label
    Friend WithEvents Carte3 As System.Windows.Forms.Label
    Friend WithEvents Carte4 As System.Windows.Forms.Label
    Friend WithEvents Carte5 As System.Windows.Forms.Label
    Friend WithEvents Carte6 As System.Windows.Forms.Label
    Friend WithEvents PANSfondo As System.Windows.Forms.Panel
    Friend WithEvents IMGSfondo As System.Windows.Forms.PictureBox
    Friend WithEvents CMDNGiocatori6 As System.Windows.Forms.Button
    Friend WithEvents CMDNGiocatori5 As System.Windows.Forms.Button
    Friend WithEvents CMDNGiocatori4 As System.Windows.Forms.Button
    Friend WithEvents CMDNGiocatori3 As System.Windows.Forms.Button
    Friend WithEvents CMDNGiocatori2 As System.Windows.Forms.Button
    Friend WithEvents CMDNGiocatori1 As System.Windows.Forms.Button
    Friend WithEvents LBLCrediti As System.Windows.Forms.Label
    Friend WithEvents LBLCrediti2 As System.Windows.Forms.Label

End Class
End Namespace
