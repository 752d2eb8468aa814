' Stand-in for the GST service-payment upload states (UploadFlag) the service references share.
Public Enum RRPGSTUploadSts
    Canceled = -1
    PendingUpload = 0
    Uploaded = 1
End Enum
