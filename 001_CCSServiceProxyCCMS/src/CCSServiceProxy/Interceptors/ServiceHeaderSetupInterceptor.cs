using System;
using System.Reflection;
using Castle.DynamicProxy;
using VALLANOR.CCS.Client;
using VALLANOR.CCS.Client.Utils;

namespace CCSServiceProxy.Interceptors
{
    /// <summary>
    /// Ensures the service header has a valid setup before sending requests to the server.
    /// </summary>
    public class ServiceHeaderSetupInterceptor : IInterceptor
    {
        #region Constants

        /// <summary>
        /// The interceptor finds these header fields by name through reflection, so each string
        /// must match the public field name on the request header type exactly.
        /// </summary>
        private const string ProcessModeFieldName = "processMode";
        private const string ProductFieldName = "product";
        private const string SubjectFieldName = "subjectId";
        private const string AuditFieldName = "audit";

        #endregion Constants

        #region Member Variables

        /// <summary>
        /// Gets the settings for the CCS Service.
        /// </summary>
        public CCSServiceConfiguration Settings { get; }

        private const string KM_DESKTOP = "KM_Desktop";

        #endregion Member Variables

        public ServiceHeaderSetupInterceptor(CCSServiceConfiguration settings)
        {
            this.Settings = settings;
        }

        #region IInterceptor Implementation

        /// <inheritdoc />
        public void Intercept(IInvocation invocation)
        {
            // The first argument of every intercepted call is taken to be the request header; the
            // fields below are filled on it before the call goes ahead.
            var requestHeader = invocation.GetArgumentValue(0);

            SetProcessMode(requestHeader);
            SetSubject(requestHeader);
            SetProduct(requestHeader);
            SetAudit(requestHeader);

            // The header is only filled in before Proceed, so the wrapped call always sees the
            // values set here.
            invocation.Proceed();
        }

        #endregion IInterceptor Implementation

        /// <summary>
        /// Sets up the process mode for the request header, based on the settings.
        /// </summary>
        /// <param name="target">The target on which the process mode will be set.</param>
        private void SetProcessMode(object target)
        {
            ReflectionUtils.SetFieldValue(target, ProcessModeFieldName, this.Settings.ProcessMode);
        }

        /// <summary>
        /// Sets up the product for the request header, based on the settings.
        /// </summary>
        /// <param name="target">The target on which the product will be set.</param>
        private void SetProduct(object target)
        {
            // A header type without a public "product" field is left as it is, with no error.
            var productField = target.GetType().GetField(ProductFieldName);
            if (productField == null)
                return;

            // The product value is built as the field's own type, since the header field needs
            // that type and not the anonymous object below.
            var product = Activator.CreateInstance(productField.FieldType);
            var productSettings = this.Settings;

            // The property names of this anonymous object are used to fill the product instance,
            // so a rename here changes which members get set.
            dynamic productObj = new
            {
                qualifier = new
                {
                    Id = "CCS",
                    Qualifier = "http://ns.humanservices.gov.au/qualifier/organisation"
                },
                name = productSettings.ProductName,
                version = productSettings.ProductVersion,
                vendorName = KM_DESKTOP
            };

            ReflectionUtils.PopulateInstanceWithDynamicObject(product, productObj);
            ReflectionUtils.SetFieldValue(target, productField.Name, product);
        }

        /// <summary>
        /// Sets up the subject id for the request header, based on the settings.
        /// </summary>
        /// <param name="target">The target on which the subject will be set.</param>
        private void SetSubject(object target)
        {
            // A header type without a public "subjectId" field is left as it is.
            var subjectField = target.GetType().GetField(SubjectFieldName);
            if (subjectField == null)
                return;

            var subject = Activator.CreateInstance(subjectField.FieldType);

            ReflectionUtils.SetPropertyValue(subject, "id", this.Settings.ProviderId);
            ReflectionUtils.SetPropertyValue(subject, "qualifier", "http://ns.humanservices.gov.au/qualifier/ccs/provider");
            // The field is set by name only after the subject has both its id and its qualifier.
            ReflectionUtils.SetFieldValue(target, SubjectFieldName, subject);
        }

        /// <summary>
        /// Sets up the auditing information for the request header, based on the settings.
        /// </summary>
        /// <param name="target">The target on which the audit will be set.</param>
        private void SetAudit(object target)
        {
            var auditField = target.GetType().GetField(AuditFieldName);
            if (auditField == null)
                return;

            var auditSettings = this.Settings;

            // The check runs only when the header has an audit field, so headers without one go
            // out even when PersonnelId is empty.
            if (string.IsNullOrEmpty(auditSettings.PersonnelId))
                throw new InvalidOperationException("The current user does not have access to the CCS system.");

            // TransactionId is a new GUID on every call, so two calls never share an audit
            // transaction. A null ServiceId is sent as "0".
            dynamic auditObject = new
            {
                Id =
                    new
                    {
                        Type = "APPU",
                        Id = new
                        {
                            Id = auditSettings.ServiceId ?? "0",
                            Qualifier = "http://ns.humanservices.gov.au/qualifier/app/prod/org"
                        }
                    },
                TransactionId = Guid.NewGuid().ToString(),
                TracingHeader = new[]
                {new {Key = "authPersonId", Value = auditSettings.PersonnelId}}
            };

            var audit = Activator.CreateInstance(auditField.FieldType);

            ReflectionUtils.PopulateInstanceWithDynamicObject(audit, auditObject);
            ReflectionUtils.SetFieldValue(target, auditField.Name, audit);
        }
    }
}
