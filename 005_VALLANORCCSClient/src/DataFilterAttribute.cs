using System;

namespace VALLANOR.CCS.Client
{
    /// <summary>
    /// Used by the expression converter to identify the column name by the property name
    /// </summary>
    [AttributeUsage(AttributeTargets.Property)]
    public class DataFilterAttribute : Attribute
    {
        #region Properties
        /// <summary>
        /// The filter name
        /// </summary>
        public string Name { get; }
        
        /// <summary>
        /// The filter operator
        /// </summary>
        public DataFilterOperators Operator { get; }

        /// <summary>
        /// Defines the order of the filters
        /// </summary>
        public int Order { get; set; } = 1;
        
        /// <summary>
        /// Defines the group which the filter will be joined
        /// </summary>
        public string GroupKey { get; }
        #endregion

        #region Life Cycle
        /// <summary>
        /// Constructor
        /// </summary>
        /// <param name="name">Data filter name</param>
        public DataFilterAttribute(string name) : this(name, DataFilterOperators.Equals, null) { }

        /// <summary>
        /// Constructor
        /// </summary>
        /// <param name="name">Data filter name</param>
        /// <param name="op">Data filter operator</param>
        public DataFilterAttribute(string name, DataFilterOperators op) : this(name, op, null) { }

        /// <summary>
        /// Constructor
        /// </summary>
        /// <param name="name">Data filter name</param>
        /// <param name="op">Data filter operator</param>
        /// <param name="groupKey">The filter group key</param>
        public DataFilterAttribute(string name, DataFilterOperators op, string groupKey)
        {
            // Name, operator and group key are fixed at construction; only Order can be changed
            // afterwards, defaulting to 1.
            Name = name;
            Operator = op;
            GroupKey = groupKey;
        }
        #endregion

        #region Publics Methods
        /// <summary>
        /// Specifies the attribute name in a friendly format
        /// </summary>
        /// <returns>The Attribute Name</returns>
        public override string ToString()
        {
            // With a null GroupKey the string ends in "G:", and Trim only removes surrounding
            // whitespace, so "Id Equals - O:1 G:" keeps that trailing label.
            return $"{Name} {Operator} - O:{Order} G:{GroupKey}".Trim();
        }
        #endregion
    }
}
