' Loads a semicolon-separated model list from list.txt in the current directory, sorts it, and
' splits each line into parallel arrays for model name, cable number and two optional codes. The
' model names fill the combo box in the same order. Choosing a model shows these values, picks
' connector photos and schematics by cable number, sets the pin labels and loads the model's photo
' from the images folder. The photo path is shared with Form2, which sits beside this form while
' CheckBox1 is checked.
Imports System.IO

Public Class Form1

    ''' <summary>
    ''' Lines of list.txt that passed the length filter; ProcessarEntradas sorts them in place.
    ''' </summary>
    Dim Linhas() As String
    ''' <summary>
    ''' Modelos, NumeroCabo, HWK and MT are parallel arrays: index i of each comes from sorted line
    ''' i and matches combo item i.
    ''' </summary>
    Dim Modelos() As String
    Dim NumeroCabo() As String
    Dim HWK() As String
    Dim MT() As String
    Dim PastaInicio As String = ""
    Dim CaminhoFoto As String = ""

    ''' <summary>
    ''' Every line must hold a ';', because the model is the text before the first one. For example,
    ''' "ModelX;3;ABC/DEF" gives model "ModelX", cable "3", HWK "ABC" and MT "DEF".
    ''' </summary>
    Private Sub ProcessarEntradas()
        Dim N As Integer = Linhas.Length - 1
        ' Sorting before the loop makes the arrays and the combo list follow the same order, so
        ' their indexes stay aligned.
        Array.Sort(Linhas)
        ReDim Modelos(N)
        ReDim NumeroCabo(N)
        ReDim HWK(N)
        ReDim MT(N)

        For i As Integer = 0 To N
            Modelos(i) = Mid(Linhas(i), 1, Linhas(i).IndexOf(";"))
            Combo_Modelos.Items.Add(Modelos(i))
            ' Mid is 1-based while IndexOf is 0-based, so +2 lands on the single character right
            ' after the first ';'. This limits a cable number to one character.
            NumeroCabo(i) = Mid(Linhas(i), Linhas(i).IndexOf(";") + 2, 1)
            ' Takes everything after the last ';'. Passing the whole line's length as the count
            ' simply reads to the end.
            Dim temp As String = Mid(Linhas(i), Linhas(i).LastIndexOf(";") + 2, Len(Linhas(i)))
            ' With no '/', or one at the very start, the remainder is treated as a single code,
            ' and two characters or fewer count as no code. For example, "ModelY;2;AB" gives "N/A"
            ' for both HWK and MT.
            If temp.IndexOf("/") <= 0 Then
                If Len(temp) <= 2 Then
                    HWK(i) = "N/A"

                Else
                    HWK(i) = Mid(temp, 1, Len(temp))

                End If

                MT(i) = "N/A"
            Else
                ' The text before '/' goes to HWK and the text after it to MT, using the same
                ' 0-based to 1-based shift.
                HWK(i) = Mid(temp, 1, temp.IndexOf("/"))
                MT(i) = Mid(temp, temp.IndexOf("/") + 2, Len(temp))

            End If
        Next

    End Sub
    ''' <summary>
    ''' Keeps only lines of five or more characters, then parses them and selects the first model.
    ''' That selection raises the combo's change event, which fills the form.
    ''' </summary>
    Private Sub LerFicheiro()
        Try
            Using SR As New StreamReader("list.txt")

                Dim I As Integer = 0
                Dim temp As String

                Do

                    ' The array grows one slot ahead of each read, so a skipped line leaves its
                    ' slot for the next kept line to overwrite.
                    ReDim Preserve Linhas(I)
                    temp = SR.ReadLine()
                    ' Len of Nothing is 0, so the end-of-file read is skipped too and never
                    ' stored.
                    If Len(temp) >= 5 Then

                        Linhas(I) = temp
                        I = I + 1

                    End If

                Loop Until temp Is Nothing

                SR.Close()
                ' Drops the spare slot. With no kept lines this leaves an empty array, and
                ' selecting index 0 then throws into the Catch.
                ReDim Preserve Linhas(I - 1)

            End Using
            ProcessarEntradas()
            Combo_Modelos.SelectedIndex = 0
        Catch ex As Exception
            ' Any exception from reading, parsing or the first selection reaches this message, and
            ' End then stops the whole application.
            MsgBox("File list.txt was not found" + vbCr + "Software will close", MsgBoxStyle.Critical, "Error")
            End
        End Try
    End Sub
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        PastaInicio = Application.StartupPath
        ' The PictureBox shows this error image when a load from ImageLocation fails.
        PhoneImage.ErrorImage = New Bitmap(Path.Combine(PastaInicio, "images", "noimage.jpg"))
        PhoneImage.ImageLocation = Path.Combine(PastaInicio, "images")
        Pin1.Text = ""
        Pin2.Text = ""
        Pin3.Text = ""
        Pin4.Text = ""
        Pin5.Text = ""
        Pin6.Text = ""
        Pin7.Text = ""
        PhotoNumeroCabo.Text = ""
        LerFicheiro()
    End Sub
    ''' <summary>
    ''' The body sits in a Try with an empty Catch, so any failure, such as a non-numeric cable
    ''' character, silently stops the update and leaves earlier contents in place.
    ''' </summary>
    Private Sub EscolheImagens()
        Try
            ' Image lists are 0-based, so cable "3" shows image 2. The same index picks the top or
            ' bottom schematic.
            PictureBox_FotosFichas.Image = FotosFichas.Images(CInt(NumeroCabo(Combo_Modelos.SelectedIndex)) - 1)
            If BottomView.Checked = True Then
                PictureBoxCableSchematic.Image = EsquemaFichasBottom.Images(CInt(NumeroCabo(Combo_Modelos.SelectedIndex)) - 1)
            Else
                PictureBoxCableSchematic.Image = EsquemaFichasTop.Images(CInt(NumeroCabo(Combo_Modelos.SelectedIndex)) - 1)
            End If
            '---------Descrição----------------------------------------------------------------------------------------------------------------------
            Select Case CInt(NumeroCabo(Combo_Modelos.SelectedIndex))
                Case 1
                    Pin1.Text = "Pin 4= VBUS/USB Power"
                    Pin2.Text = "Pin 5= VPP"
                    Pin3.Text = "Pin 6= TX"
                    Pin4.Text = "Pin 7= CLK/MBUS"
                    Pin5.Text = "Pin 8= RX"
                    Pin6.Text = "Pin 9= GND"
                    Pin7.Text = "Pin 10= RX2"
                Case 2
                    Pin1.Text = "Pin 4= RX2"
                    Pin2.Text = "Pin 5= GND"
                    Pin3.Text = "Pin 6= RX"
                    Pin4.Text = "Pin 7= CLK/MBUS"
                    Pin5.Text = "Pin 8= TX"
                    Pin6.Text = "Pin 9= VPP"
                    Pin7.Text = ""
                Case 3
                    Pin1.Text = "Pin 4= GND"
                    Pin2.Text = "Pin 5= CLK/MBUS"
                    Pin3.Text = "Pin 6= VPP"
                    Pin4.Text = "Pin 7= RX2"
                    Pin5.Text = "Pin 8= RX"
                    Pin6.Text = "Pin 9= TX"
                    Pin7.Text = "Pin 10= VBUS/USB Power"
                Case 4
                    Pin1.Text = "Pin 4= TX"
                    Pin2.Text = "Pin 5= RX"
                    Pin3.Text = "Pin 6= GND"
                    Pin4.Text = "Pin 7= VPP"
                    Pin5.Text = "Pin 8= MBUS"
                    Pin6.Text = "Pin 9= GND"
                    Pin7.Text = ""
                Case 5
                    Pin1.Text = "Pin 4= GND"
                    Pin2.Text = "Pin 5= CLK/MBUS"
                    Pin3.Text = "Pin 6= VPP"
                    Pin4.Text = "Pin 7= RX2"
                    Pin5.Text = "Pin 8= RX"
                    Pin6.Text = "Pin 9= TX"
                    Pin7.Text = "Pin 10= VBUS/USB Power"
                Case 6
                    Pin1.Text = "Pin 4= TX"
                    Pin2.Text = "Pin 5= RX"
                    Pin3.Text = "Pin 6= VPP"
                    Pin4.Text = "Pin 7= MBUS"
                    Pin5.Text = "Pin 8= GND"
                    Pin6.Text = ""
                    Pin7.Text = ""
                Case 7
                    Pin1.Text = "Pin 4= GND"
                    Pin2.Text = "Pin 5= MBUS"
                    Pin3.Text = "Pin 6= RX2"
                    Pin4.Text = "Pin 7= RX"
                    Pin5.Text = "Pin 8= TX"
                    Pin6.Text = ""
                    Pin7.Text = ""
                Case 8
                    Pin1.Text = "Pin 4= VPP"
                    Pin2.Text = "Pin 5= TX"
                    Pin3.Text = "Pin 6= MBUS"
                    Pin4.Text = "Pin 7= RX"
                    Pin5.Text = "Pin 8= GND"
                    Pin6.Text = ""
                    Pin7.Text = ""
            End Select

            ' CaminhoFoto keeps the last shown path so the zoom panel can reuse it.
            CaminhoFoto = Path.Combine(PastaInicio, "images", Combo_Modelos.Text + ".jpg")
            PhoneImage.SizeMode = PictureBoxSizeMode.Zoom

            ' A model without its own photo falls back to noimage.jpg.
            If File.Exists(CaminhoFoto) = False Then
                CaminhoFoto = Path.Combine(PastaInicio, "images", "noimage.jpg")
            End If
            ' The old image is captured before the new Bitmap replaces it and disposed only
            ' afterwards, which releases its file lock and memory.
            Dim Old_Image As Image = PhoneImage.Original_Image
            PhoneImage.Image = New Bitmap(CaminhoFoto)
            If Old_Image IsNot Nothing Then Old_Image.Dispose()

            ' Gives the path to Form2's FrmImage1 and calls Executa so the side panel follows the
            ' selection.
            Form2.FrmImage1.ImagemEscolhida = CaminhoFoto
            Form2.FrmImage1.Executa()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Indexes the parallel arrays by SelectedIndex, relying on the items having been added in the
    ''' same order the arrays were filled.
    ''' </summary>
    Private Sub Combo_Modelos_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combo_Modelos.SelectedValueChanged
        Dim temp As Integer = Combo_Modelos.SelectedIndex
        Combo_Modelos.SelectedIndex = temp
        Text_Cable.Text = NumeroCabo(Combo_Modelos.SelectedIndex)
        PhotoNumeroCabo.Text = "Cable n.º " + NumeroCabo(Combo_Modelos.SelectedIndex)
        Text_UFS.Text = HWK(Combo_Modelos.SelectedIndex)
        Text_MT.Text = MT(Combo_Modelos.SelectedIndex)
        EscolheImagens()
    End Sub

    ''' <summary>
    ''' Runs on both check and uncheck, and Focus returns keyboard input to the model list.
    ''' </summary>
    Private Sub BottomView_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BottomView.CheckedChanged
        EscolheImagens()
        Label6.Text = "Connector Pinout(Bottom View)"
        Combo_Modelos.Focus()
    End Sub

    Private Sub TopView_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TopView.CheckedChanged
        EscolheImagens()
        Label6.Text = "Connector Pinout(Top View)"
        Combo_Modelos.Focus()
    End Sub

    ''' <summary>
    ''' While CheckBox1 is checked, each move places Form2 400 pixels right of and 8 pixels above
    ''' this form. For example, Form1 at (100, 50) puts Form2 at (500, 42).
    ''' </summary>
    Private Sub Form1_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        If CheckBox1.Checked = True Then
            Form2.StartPosition = FormStartPosition.Manual
            Form2.Location = New Point(Me.Location.X + 400, Me.Location.Y - 8)
            Form2.FrmImage1.ImagemEscolhida = CaminhoFoto
            Form2.Show()
        End If
    End Sub

    ''' <summary>
    ''' Shows Form2 with the same placement as Form1_Move, and closes it when unchecked.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            Form2.StartPosition = FormStartPosition.Manual
            Form2.Location = New Point(Me.Location.X + 400, Me.Location.Y - 8)
            Form2.FrmImage1.ImagemEscolhida = CaminhoFoto
            Form2.Show()
            Combo_Modelos.Focus()
        Else
            Form2.Close()
            Combo_Modelos.Focus()
        End If
    End Sub
End Class
