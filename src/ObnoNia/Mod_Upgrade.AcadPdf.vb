' Produces a PDF through AutoCAD and starts AutoCAD when it is needed. ACAD_PDF_MAKE closes PDF
' viewers and Edge, deletes any existing D:\PDF.PDF, runs the PDF_MAKE.SCR script from the startup
' folder, and closes the viewers again. _ACAD_EXE_RUN attaches to a running AutoCAD or creates a
' new instance.
Imports VB = Microsoft.VisualBasic


Imports System.Data.OleDb
Imports System.DirectoryServices

Imports System.Threading



Namespace ObnoNia
Partial Module Mod_Upgrade
    Public Sub ACAD_PDF_MAKE(ByVal AcadDoc_Project)
        On Error GoTo ERR_RTN
        Call My_My_Kill_Process.Kill_Process("PDFVISTA.EXE")
        Call My_My_Kill_Process.Kill_Process("ACROBAT.EXE")
        Call My_My_Kill_Process.Kill_Process("ACROrd32.EXE")
        Call My_My_Kill_Process.Kill_Process("MICROSOFTEDGE.EXE")
        If FileIO.FileSystem.FileExists("D:\PDF.PDF") = True Then
            FileIO.FileSystem.DeleteFile("D:\PDF.PDF")
        End If
        ' With FILEDIA set to 0, file prompts in the script are read from the command line instead
        ' of dialogs. It is set back to 1 right after the script command.
        Call ACAD_SendCommand("FILEDIA 0 ", AcadDoc_Project)
        Dim SCR_PATH As String = System.Windows.Forms.Application.StartupPath & "\PDF_MAKE.SCR"
        Call ACAD_SendCommand("SCRIPT """ & SCR_PATH & """" & vbCrLf, AcadDoc_Project)
        Call ACAD_SendCommand("FILEDIA 1 ", AcadDoc_Project)
        Call Thread.Sleep(200)
        Call My_My_Kill_Process.Kill_Process("PDFVISTA.EXE")
        Call My_My_Kill_Process.Kill_Process("ACROBAT.EXE")
        Call My_My_Kill_Process.Kill_Process("ACROrd32.EXE")
        Call My_My_Kill_Process.Kill_Process("MICROSOFTEDGE.EXE")
        Exit Sub
ERR_RTN:
        If Err.Number <> 0 Then MY_MSGBOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", "", "ACAD_PDF_MAKE error")
    End Sub
    Public Sub DWG_MAKE_AUTO_DWG()
        On Error GoTo ERR_RTN
        Call DWG_CREATE_AUTO_DWG(도면내용변환내용, 자동생성도면)
        Exit Sub
ERR_RTN:
        If Err.Number <> 0 Then
            MY_MSGBOX("[에러번호]:[" & Err.Number & "]" & vbCrLf & "[에러내용]:[" & Err.Description & "]", "", "DWG_MAKE_AUTO_DWG error")
        End If
    End Sub
    Public Sub _ACAD_EXE_RUN(ByRef AutoCADObject_)

        On Error GoTo ERR_RTN
        AutoCADObject_ = GetObject(, "AutoCAD.Application")
' Success also falls through to this label. There Err.Number is 0, so a new instance is created
' only when GetObject found no running AutoCAD.
ERR_RTN:
        If Err.Number <> 0 Then AutoCADObject_ = CreateObject("AutoCAD.Application")
        If AutoCADObject_ IsNot Nothing Then
            AutoCADObject_.VISIBLE = True
        End If
    End Sub
End Module

End Namespace
