using System;
using System.Collections.Generic;
using System.ComponentModel.DataAnnotations;
using System.Linq;

namespace DordaNia.Services.PaymentGateways.Primitives
{
    public class EntityValidatorResult
    {
        public EntityValidatorResult(IEnumerable<string> validationErrors)
        {
            ValidationErrors = validationErrors.ToList();
        }

        public bool IsValid => ValidationErrors.Count == 0;

        public IList<string> ValidationErrors { get; }
    }

    /// <summary>
    /// Checks the entity's data annotations, then the gateway's own rules.
    /// </summary>
    public abstract class EntityValidatorBase : IEntityValidator
    {
        public EntityValidatorResult Validate<TEntity>(TEntity entity) where TEntity : GatewayEntityBase
        {
            var results = new List<ValidationResult>();
            Validator.TryValidateObject(entity, new ValidationContext(entity), results, true);

            var errors = results.Select(r => r.ErrorMessage).ToList();
            if (entity is CustomerGateway customer)
            {
                errors.AddRange(ValidateCustomer(customer));
            }

            return new EntityValidatorResult(errors);
        }

        protected abstract IEnumerable<string> ValidateCustomer(CustomerGateway customer);

        protected static IEnumerable<string> Required(params Tuple<string, object>[] fields)
        {
            return fields
                .Where(f => f.Item2 == null || (f.Item2 is string text && string.IsNullOrWhiteSpace(text)))
                .Select(f => $"The {f.Item1} field is required.");
        }
    }

    /// <summary>
    /// For gateways that check entities themselves: every entity passes.
    /// </summary>
    public class AlwaysValidEntityValidator : IEntityValidator
    {
        public static readonly AlwaysValidEntityValidator Instance = new AlwaysValidEntityValidator();

        public EntityValidatorResult Validate<TEntity>(TEntity entity) where TEntity : GatewayEntityBase
        {
            return new EntityValidatorResult(Enumerable.Empty<string>());
        }
    }

    /// <summary>
    /// The gateway refused an entity; Errors holds its messages keyed by field or error code.
    /// </summary>
    public class GatewayValidationException : Exception
    {
        public GatewayValidationException(string message, IDictionary<string, string> errors)
            : base(message)
        {
            Errors = errors;
        }

        public IDictionary<string, string> Errors { get; }

        public static void ThrowFromMessage(string message)
        {
            throw new GatewayValidationException(message, new Dictionary<string, string>());
        }

        public static void ThrowFromErrorList(IDictionary<string, string> errors)
        {
            throw new GatewayValidationException(string.Join(Environment.NewLine, errors.Values), errors);
        }
    }
}
