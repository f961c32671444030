Partial Class AttachmentSTDS
    Partial Class Attachment_MasterDataTable

    End Class

End Class
