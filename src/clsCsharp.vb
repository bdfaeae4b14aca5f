' Each method returns a fixed string written in its own body, mostly its own name, so the result
' is the same whatever arguments are passed and whatever the public fields hold. No method calls
' another, so they can be called in any order. dsInit returns the DataSet it receives, and
' colorCode leaves the RichTextBox as it was.
Option Explicit On

Imports System.IO
Imports welvidor.CFile

Public Class clsCsharp
    Public dt As DataTable
    Public databaseType As String
    Public path As String
    '模板变量
    Public template_admin_list As String '后台列表
    Public template_list As String '列表
    Public template_view As String
    Public template_add As String
    '这个模板如果为true的话 那就生成 html控件
    Public template_type As Boolean
    Public Function getSeekby() As String
        Return "getSeekby"

    End Function
    Public Function getOrderby() As String
        Return "getOrderby"

    End Function
    ''' <summary>
    ''' Unlike most methods here, the returned text ends in "()", as does the text from
    ''' createPictureDeal.
    ''' </summary>
    Public Function CreateJS_CHECK() As String
        Return "CreateJS_CHECK()"
    End Function
    
    Public Function createPictureDeal() As String
        Return "createPictureDeal()"
    End Function
    ''' <summary>
    ''' modFlag is not read: createForm(True) and createForm(False) both return "createForm".
    ''' </summary>
    Public Function createForm(ByVal modFlag As Boolean) As String
        Return "createForm"
    End Function
    ''' <summary>
    ''' As with createForm, either modFlag value gives "createFormBBS".
    ''' </summary>
    Public Function createFormBBS(ByVal modFlag As Boolean) As String

        Return "createFormBBS"
    End Function
    
    
    Public Function createFormWeb2() As String


        Return "createFormWeb2"
    End Function

    ''' <summary>
    ''' aspfile is not read, so any file name gives the same text; the same holds for the two
    ''' methods below.
    ''' </summary>
    Public Function createFormWeb2master_edit(ByVal aspfile As String) As String

        Return "createFormWeb2master_edit"
    End Function

    Public Function createFormWeb2master(ByVal aspfile As String) As String
        Return "createFormWeb2master"
    End Function


    Public Function createFormWeb2masterBBS(ByVal aspfile As String) As String

        Return "createFormWeb2masterBBS"
    End Function
    
    Public Function createForm_html_control() As String

        Return "createForm_html_control"

    End Function
    Public Function CreateForm_html_control_code() As String

        Return "CreateForm_html_control_code"
    End Function
   
    ''' <summary>
    ''' Returns a short constant rather than its own name, and as a Private member it can be reached
    ''' only from inside the class.
    ''' </summary>
    Private Function createTextCheckLine() As String
        Return "aca"
    End Function
   
   
    ''' <summary>
    ''' Returns a qualified member path as plain text, so nothing is called or checked here.
    ''' </summary>
    Private Function createDateCheckLine() As String
        Return "cfun.Check_Date_isNull"
    End Function
    ''' <summary>
    ''' Like createDateCheckLine, this returns a member path as text and runs no upload check.
    ''' </summary>
    Private Function createFileCheckLine() As String
        Return "objPublic.Check_upload_FileIsNull"
    End Function
    Public Function createCheck() As String
        Return "createCheck"
    End Function
    ''' <summary>
    ''' flag is not read; every value gives "createCheckExist".
    ''' </summary>
    Public Function createCheckExist(ByVal flag As String) As String
        Return "createCheckExist"
    End Function
    Public Function createClearActive() As String
        Return "createClearActive"

    End Function
    ''' <summary>
    ''' flag is not read, so True and False give the same text.
    ''' </summary>
    Public Function createDefineVar(ByVal flag As Boolean) As String
        Return "createDefineVar"
    End Function
    
    Private Function createEmptyLine() As String
        Return ""
    End Function
    
    ''' <summary>
    ''' Returns the member path as text, so no control value is read.
    ''' </summary>
    Private Function getControlValueCode() As String
        Return "aspNet.objPublic.getControlValue"
    End Function
   
    Public Function createAddCode() As String
        Return "createAddCode"
    End Function
    
    
    Public Function createAddEditCode() As String

        Return "createAddEditCode"
    End Function
    
    Public Function createEditCode() As String
        Return "createEditCode"
    End Function
    Public Function CreateEdit() As String
        Return "CreateEdit"
    End Function
    Public Function CreateJS() As String
        Return "CreateJS"
    End Function
    Public Function createHtmlAddEditCode() As String
        Return "createHtmlAddEditCode"
    End Function
    
    Public Function createRequest() As String
        Return "createRequest"
    End Function
    Public Function createSetControlValue() As String
        Return "createSetControlValue"
    End Function
   
   
    Public Function createInitCombox() As String

        Return "createInitCombox"
    End Function
   
    Public Function createDataListNoPage() As String
        Return "createDataListNoPage"
    End Function
   
    
    ''' <summary>
    ''' Neither file-name argument is read, so any pair gives "createDataList_add_edit".
    ''' </summary>
    Public Function createDataList_add_edit(ByVal aspfile As String, ByVal aspModifyFile As String) As String
        Return "createDataList_add_edit"

    End Function
    Public Function createDataList(ByVal aspfile As String, ByVal aspModifyFile As String) As String
        Return "createDataList"
    End Function

  
    ''' <summary>
    ''' Returns the method name exactly, including its non-ASCII suffix, so a caller comparing the
    ''' text must match those characters.
    ''' </summary>
    Public Function createDataList前台(ByVal aspfile As String, ByVal aspModifyFile As String) As String
        Return "createDataList前台"
    End Function
   
    Public Function createDataList_left_fix(ByVal aspfile As String, ByVal aspModifyFile As String) As String
        Return "createDataList_left_fix"
    End Function
   
    Public Function createViewRecord(ByVal view_file As String) As String
        Return "createViewRecord"
    End Function
   
    Public Function createOftenUseCode() As String
        Return "createOftenUseCode"
    End Function
    ''' <summary>
    ''' Returns the same DataSet object with no table added or changed, so passing Nothing gives
    ''' Nothing back.
    ''' </summary>
    Public Function dsInit(ByVal ds As DataSet) As DataSet
        Return ds
    End Function
    ''' <summary>
    ''' The body is empty, so the box's text and colours are left unchanged.
    ''' </summary>
    Public Sub colorCode(ByVal code As RichTextBox)

    End Sub

End Class
