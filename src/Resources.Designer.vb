''' <summary>
''' The program's images and icons (Resources.resx). The art is not part of this code: each one is a
''' blank placeholder, Resources\Blank.png or Resources\Blank.ico.
''' </summary>
Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module Resources
        Private ReadOnly wo_Manager As New Global.System.Resources.ResourceManager("ComplaintTracker.Resources", GetType(Resources).Assembly)

        Friend ReadOnly Property SD_Bg_2018 As Icon = CType(wo_Manager.GetObject("SD_Bg_2018"), Icon)
        Friend ReadOnly Property CT_logo_2024 As Icon = CType(wo_Manager.GetObject("CT_logo_2024"), Icon)
        Friend ReadOnly Property SD_logo_2018 As Icon = CType(wo_Manager.GetObject("SD_logo_2018"), Icon)
        Friend ReadOnly Property Save2018 As Bitmap = CType(wo_Manager.GetObject("Save2018"), Bitmap)
        Friend ReadOnly Property New2018 As Bitmap = CType(wo_Manager.GetObject("New2018"), Bitmap)
        Friend ReadOnly Property Delete2018 As Bitmap = CType(wo_Manager.GetObject("Delete2018"), Bitmap)
        Friend ReadOnly Property Search2018 As Bitmap = CType(wo_Manager.GetObject("Search2018"), Bitmap)
        Friend ReadOnly Property Search_w_2018 As Bitmap = CType(wo_Manager.GetObject("Search_w_2018"), Bitmap)
        Friend ReadOnly Property options2018 As Bitmap = CType(wo_Manager.GetObject("options2018"), Bitmap)
        Friend ReadOnly Property bAdd2018 As Bitmap = CType(wo_Manager.GetObject("bAdd2018"), Bitmap)
        Friend ReadOnly Property bRefresh2018 As Bitmap = CType(wo_Manager.GetObject("bRefresh2018"), Bitmap)
        Friend ReadOnly Property Ok2018 As Bitmap = CType(wo_Manager.GetObject("Ok2018"), Bitmap)
        Friend ReadOnly Property _2020_Filter As Bitmap = CType(wo_Manager.GetObject("_2020_Filter"), Bitmap)
        Friend ReadOnly Property _2020_Filter_w As Bitmap = CType(wo_Manager.GetObject("_2020_Filter_w"), Bitmap)
        Friend ReadOnly Property do_Globe_2021 As Bitmap = CType(wo_Manager.GetObject("do_Globe_2021"), Bitmap)
        Friend ReadOnly Property do_Refresh_2021 As Bitmap = CType(wo_Manager.GetObject("do_Refresh_2021"), Bitmap)
    End Module

End Namespace
