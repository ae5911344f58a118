Partial Class dsCCMSEnrollments
End Class
