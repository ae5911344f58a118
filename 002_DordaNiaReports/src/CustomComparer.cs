/*
 * Adapts a comparison delegate to IComparer<T> so a lambda can be passed wherever a comparer
 * object is required; Compare forwards both arguments unchanged, and Create only wraps the
 * constructor.
 */
using System;
using System.Collections.Generic;

namespace DordaNia.Reports
{
    public class CustomComparer<T> : IComparer<T>
    {
        private Func<T, T, int> ComparerFunction;

        public CustomComparer(Func<T, T, int> comparerFunction)
        {
            ComparerFunction = comparerFunction;
        }

        public int Compare(T x, T y)
        {
            return ComparerFunction(x, y);
        }

        public static CustomComparer<T> Create(Func<T, T, int> func)
        {
            return new CustomComparer<T>(func);
        }
    }
}
