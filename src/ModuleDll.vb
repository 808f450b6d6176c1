''' <summary>
''' Declares three imm32.dll Input Method Manager calls: get a window's input context, switch its
''' IME open status, and release the context.
''' </summary>
Module ModuleDll

#Region "IMMのDLLを使用"
    Public Declare Function ImmGetContext Lib "imm32.dll" (ByVal hWnd As Long) As Long
    Public Declare Function ImmSetOpenStatus Lib "imm32.dll" (ByVal himc As Long, ByVal b As Long) As Long
    Public Declare Function ImmReleaseContext Lib "imm32.dll" (ByVal hWnd As Long, ByVal himc As Long) As Long
#End Region
End Module
