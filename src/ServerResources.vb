''' <summary>
''' Reads server resource record 1 and shows its disk, OS, kernel, RAM and IP figures on the main
''' form's server resources control, rethrowing any failure as a plain Exception with only its
''' message.
''' </summary>
Public Class ServerResources

    Public Sub ShowRecords()
        Try
            Dim json As New JSONRequest
            json.ResourcePath = "server_resources"
            json.GetRecord(1)
            ' disk_used_space is a percentage: 40 on a 500,000,000,000 total gives 300 GB free,
            ' 500 GB total, and 200/500 = 40 % used.
            Dim usedspace As Double = ((100 - json.JsonObj("disk_used_space")) / 100) * json.JsonObj("disk_total_space")
            usedspace = Math.Round(usedspace / 1000000000, 2)
            Dim totalspace As Double = Math.Round((json.JsonObj("disk_total_space") / 1000000000), 2)
            Dim usedspacepercentage As Double = totalspace - usedspace
            Dim percentageused As Double = Math.Round((usedspacepercentage / totalspace) * 100, 2)
            With frmmain.usrctrlserverresources
                .prgdisk.Value = CInt(json.JsonObj("disk_used_space"))
                .txtdiskparameters.Text = usedspace & " GB free of " & totalspace & " GB - Used " & percentageused & " %"
                .txtlinuxedition.Text = json.JsonObj("os") & Environment.NewLine & json.JsonObj("kernel")
                .lblramusage.Text = "RAM used " & json.JsonObj("ram_used") & "%"
                .lblipaddress.Text = json.JsonObj("ip_address")
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


End Class
