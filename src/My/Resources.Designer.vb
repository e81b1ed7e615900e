Option Strict On
Option Explicit On

Namespace My.Resources

    'Images des menus, lues dans Resources.resx.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private ReadOnly resourceMan As New Global.System.Resources.ResourceManager("Edition.Resources", GetType(Resources).Assembly)

        Friend ReadOnly Property Edit_UndoHS As Global.System.Drawing.Bitmap = CType(resourceMan.GetObject("Edit_UndoHS"), Global.System.Drawing.Bitmap)
        Friend ReadOnly Property CutHS As Global.System.Drawing.Bitmap = CType(resourceMan.GetObject("CutHS"), Global.System.Drawing.Bitmap)
        Friend ReadOnly Property CopyHS As Global.System.Drawing.Bitmap = CType(resourceMan.GetObject("CopyHS"), Global.System.Drawing.Bitmap)
        Friend ReadOnly Property PasteHS As Global.System.Drawing.Bitmap = CType(resourceMan.GetObject("PasteHS"), Global.System.Drawing.Bitmap)
    End Module
End Namespace
