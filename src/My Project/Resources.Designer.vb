''' <summary>
''' 窗体用到的图片，取自程序集中嵌入的 Resources\*.png
''' </summary>
Namespace My.Resources
    Friend Module Resources
        Private Function GetImage(ByVal name As String) As Bitmap
            Return New Bitmap(GetType(Resources).Assembly.GetManifestResourceStream("PelsaTro." & name & ".png"))
        End Function

        Friend ReadOnly Property _16x16_1rightarrow As Bitmap = GetImage("_16x16_1rightarrow")
        Friend ReadOnly Property find As Bitmap = GetImage("find")
        Friend ReadOnly Property down As Bitmap = GetImage("down")
        Friend ReadOnly Property _15_01_ As Bitmap = GetImage("_15_01_")
        Friend ReadOnly Property up As Bitmap = GetImage("up")
        Friend ReadOnly Property _exit As Bitmap = GetImage("_exit")
        Friend ReadOnly Property delete As Bitmap = GetImage("delete")
        Friend ReadOnly Property save As Bitmap = GetImage("save")
        Friend ReadOnly Property _16x16_edit As Bitmap = GetImage("_16x16_edit")
        Friend ReadOnly Property 提示hint As Bitmap = GetImage("提示hint")
        Friend ReadOnly Property 中心logo As Bitmap = GetImage("中心logo")
        Friend ReadOnly Property _2 As Bitmap = GetImage("_2")
        Friend ReadOnly Property 进入Word As Bitmap = GetImage("进入Word")
    End Module
End Namespace
