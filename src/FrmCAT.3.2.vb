' Handles serial traffic for the form. SerialPort1's DataReceived handler collects incoming text
' in receivedData and splits it on semicolons. Each complete command, with its semicolon, goes to
' RXcomDATI on the UI thread. ControlloPTT opens the PTT port chosen in CmbPortPTT if it is not
' already open, then drives its DTR and RTS lines low.
Imports System.Runtime.Remoting.Messaging
Imports System.Net.Sockets
Imports System.Text
Imports System.IO.Ports


Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form


    Public Sub ControlloPTT()
        Try
            ' PortName is set only while the port is closed, because SerialPort does not allow
            ' PortName to change on an open port.
            If Not SerialPort4.IsOpen = True Then
                SerialPort4.PortName = CmbPortPTT.Text
                SerialPort4.Open()
            End If
        Catch ex As Exception
            MsgBox("ERROR opening PTT COM port: " + CmbPortPTT.Text)
            ' On failure the method returns before touching DTR and RTS.
            Exit Sub
        End Try
        SerialPort4.DtrEnable = False
        SerialPort4.RtsEnable = False
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        MsgBox("FTDX101 CAT & SPLITTER - © Sample Author author@mail.example" + vbCrLf + vbCrLf + Versione + vbCrLf + vbCrLf + "<REGISTERED: " + NomeKey + ">" + vbCrLf + vbCrLf + "[http://www.vendor.example]", MsgBoxStyle.Information)
    End Sub

    Private Sub SerialPort1_DataReceived(sender As Object, e As SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        Dim dati As String = SerialPort1.ReadExisting()
        ' The port is read before this check, so its buffer is emptied even when the text is
        ' thrown away instead of buffered.
        If Spegnere = 1 Then Exit Sub
        Try
            receivedData.Append(dati)
            Dim delimiter As Char = ";"
            Dim data As String = receivedData.ToString()
            Dim startIndex As Integer = 0
            Dim index As Integer
            index = data.IndexOf(delimiter, startIndex)
            ' For example, the buffer "FA014;MD0" gives the chunk "FA014;" and leaves "MD0"
            ' waiting for more data.
            While index <> -1

                ' Estrai e elabora i dati fino al carattere delimitatore
                Dim chunk As String = data.Substring(startIndex, index - startIndex + 1)

                If Not IsDisposed Then
                    If RichTextBox1.InvokeRequired Then
                        Dim d As New Action(Of String)(AddressOf RXcomDATI)
                        ' Invoke waits until RXcomDATI returns, so chunks are handled in arrival
                        ' order.
                        Me.Invoke(d, New Object() {chunk})
                    Else
                        RXcomDATI(chunk)
                    End If
                End If

                ' Aggiorna l'indice iniziale per la prossima iterazione
                startIndex = index + 1

                ' Cerca il prossimo segnale
                index = data.IndexOf(delimiter, startIndex)

            End While

            ' Rimuovi solo i dati già elaborati dall'oggetto ricevuto
            receivedData.Clear()
            ' Only the unterminated tail is kept. If no semicolon arrived, startIndex stays 0 and
            ' the whole text is kept.
            receivedData.Append(data.Substring(startIndex))

        Catch ex As Exception
            MessageBox.Show("Error COM from data received: " & ex.Message, "Error DataReceived", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub



End Class
