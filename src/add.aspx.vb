' Adds an account type from an uploaded image on an admin page. Page_Load checks session status
' and the administrator role on every request. SaveButton_Click stops if the upload control
' reports invalid files. Otherwise it stores each uploaded image's name and bytes as an account
' type, copies the file into the mobile image folder and redirects. When an upload's name already
' exists, RadUpload1_FileExists saves it under a numbered name and records that name in
' savedFileNames. That dictionary lives on the page instance, so the names last only for one
' request.
Imports Microsoft.VisualBasic

Imports System
Imports System.Web.UI
Imports System.Web
Imports System.Web.UI.WebControls
Imports System.IO
Imports Telerik.Web.UI.Upload

Partial Class admin_customimages_add
	Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not Page.IsPostBack Then
            ' Session status and styling are set up only on the first load, not on postbacks.
            Passwordstate.Common.QuerySessionStatus(Page.Request.Url.AbsolutePath)
            litHead.Text = Environment.NewLine & Passwordstate.Common.ReturnCSSStyling()
        End If

        ' The role check runs on postbacks too. Passing True to Redirect ends the response, so no
        ' button handler runs for a user who fails the check.
        If Passwordstate.SecurityAdmin.QueryIfSecurityAdminRole("PS Images and Account Types") = False Then Response.Redirect("/error/nonsecurityadmin.aspx", True) 'This page is only intended for Password State Administrators which includes users in the 'Security Administrator' AD security group for your company'
    End Sub


    Protected Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveButton.Click
        Dim sourceDirectory As String = ""
        Dim fileName As String = ""
        Dim destinationDirectory As String

        ' Any invalid file cancels the whole save. Nothing is stored, and the invalid files are
        ' listed in the repeater instead.
        If RadUpload1.InvalidFiles.Count > 0 Then
            labelNoInvalidResults1.Visible = False
            repeaterInvalidResults1.Visible = True
            repeaterInvalidResults1.DataSource = RadUpload1.InvalidFiles
            repeaterInvalidResults1.DataBind()
            Exit Sub
        End If

        If RadUpload1.UploadedFiles.Count > 0 Then
            repeaterResults.DataSource = RadUpload1.UploadedFiles
            repeaterResults.DataBind()

            Dim currentFile As Telerik.Web.UI.UploadedFile
            For Each currentFile In RadUpload1.UploadedFiles
                sourceDirectory = Server.MapPath("~/images/lookupimages/")
                fileName = currentFile.GetName().ToLower()
                ' A file that the FileExists handler saved under a numbered name is read under that name.
                If savedFileNames.ContainsKey(currentFile) Then fileName = savedFileNames(currentFile)
                ' The path is built from the lowercased or numbered name, so it matches the name
                ' the file was saved under.
                Dim FilePath As String = Server.MapPath("~/images/lookupimages/" & fileName)

                Dim buffer As Byte() = Nothing
                ' If no file exists at that path, buffer stays Nothing and is passed on as
                ' Nothing.
                If File.Exists(FilePath) Then
                    buffer = File.ReadAllBytes(FilePath)
                End If


                ' Each uploaded file adds its own account type, and all of them take the same
                ' AccountType.Text.
                Passwordstate.AccountType.AddAccountType(AccountType.Text, fileName, buffer)
                buffer = Nothing

                ' Also copy image into mobile folder '
                destinationDirectory = Server.MapPath("~/mobile/images/lookupimages/")
                ' True overwrites an existing copy.
                System.IO.File.Copy(sourceDirectory & "\" & fileName, destinationDirectory & "\" & fileName, True)
            Next
        End If

        ' The page also redirects when no files were uploaded.
        Response.Redirect("default.aspx")
    End Sub


    ' The names that the FileExists handler saved uploads under, read by SaveButton_Click.
    Private ReadOnly savedFileNames As New Dictionary(Of Telerik.Web.UI.UploadedFile, String)

    Protected Sub RadUpload1_FileExists(ByVal sender As Object, ByVal e As Telerik.Web.UI.Upload.UploadedFileEventArgs) Handles RadUpload1.FileExists
        Dim counter As Integer = 1

        Dim uploadedFile As Telerik.Web.UI.UploadedFile = e.UploadedFile
        Dim targetFolder As String = Server.MapPath(RadUpload1.TargetFolder)
        ' Numbering starts at 1. For example, when logo.png exists, the first candidate is
        ' logo1.png.
        Dim targetFilePath As String = Path.Combine(targetFolder, uploadedFile.GetNameWithoutExtension() & counter.ToString() & uploadedFile.GetExtension())

        ' Each loop raises the counter until a free name is found, such as logo2.png when
        ' logo1.png is taken. The check uses the lowercased path, matching the lowercased name the
        ' file is saved under.
        While File.Exists(targetFilePath.ToLower)
            counter += 1
            targetFilePath = Path.Combine(targetFolder, uploadedFile.GetNameWithoutExtension() & counter.ToString() & uploadedFile.GetExtension())
        End While

        ' A name that the user typed is kept; only an empty box is filled, with the full target
        ' path.
        If AccountType.Text = "" Then
            AccountType.Text = targetFilePath
        End If

        uploadedFile.SaveAs(targetFilePath.ToLower)
        savedFileNames(uploadedFile) = Path.GetFileName(targetFilePath).ToLower
    End Sub


    Protected Sub CancelButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CancelButton.Click
        Response.Redirect("default.aspx")
    End Sub


	''' <summary>
	''' Exposes the request's profile as the default profile type.
	''' </summary>
	Protected ReadOnly Property Profile() As System.Web.Profile.DefaultProfile
		Get
			Return CType(Context.Profile, System.Web.Profile.DefaultProfile)
		End Get
	End Property

	Protected ReadOnly Property ApplicationInstance() As ASP.global_asax
		Get
			Return CType(Context.ApplicationInstance, ASP.global_asax)
		End Get
	End Property

End Class
