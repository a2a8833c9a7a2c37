''' <summary>
''' On load, fills the title with today's date and the machine name, and fills the labels with OS
''' name, build, platform, physical memory and processor count.
''' </summary>
Public Class BarraAnalisi


    Private Sub BarraAnalisi_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim nomepc As String = Environment.UserName
        Dim OS, ver, platf, processor_, P_RAM, P_RAM_Kb, P_RAM_Mb, NomeComputer As String
        OS = My.Computer.Info.OSFullName
        platf = My.Computer.Info.OSPlatform
        ver = My.Computer.Info.OSVersion
        P_RAM = My.Computer.Info.TotalPhysicalMemory
        processor_ = Environment.ProcessorCount
        NomeComputer = Environment.MachineName
        ' KB scales by 1000, not 1024, and P_RAM is a String coerced back to a number: 8000000000
        ' bytes shows as 8000000 Ko and 8000 Mo.
        Dim KB As Decimal = 0.001

        Me.Text = "ANALISI  " & Date.Today & vbCrLf & "- su:  " & NomeComputer
        Label2.Text = OS
        Label3.Text = "Versione (Build):  " & ver
        Label4.Text = "Piattaforma:  " & platf
        Label5.Text = P_RAM & "  RAM" & vbCrLf & "Processore:  " & processor_


        P_RAM_Kb = P_RAM * KB
        Label5.Text = Label5.Text & vbCrLf & P_RAM_Kb & "  Ko RAM"

        P_RAM_Mb = P_RAM_Kb / 1000
        Label5.Text = Label5.Text & vbCrLf & P_RAM_Mb & "  Mo RAM"

    End Sub


End Class
