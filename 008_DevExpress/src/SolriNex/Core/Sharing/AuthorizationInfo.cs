/*
 * Abstract set of named string parameters describing an authorization, with a validity flag that
 * each subclass defines.
 */
using System.Collections.Generic;

namespace DevExpress.SolriNex.Core.Sharing {
    public abstract class AuthorizationInfo {
        public abstract void AssignParameter(string name, string value);
        /// <summary>
        /// Copies the keys of a fresh GetParameters call in dictionary order; GetParameters must
        /// not return null, since Keys is read without a check.
        /// </summary>
        public string[] GetParamNames() {
            List<string> result = new List<string>();
            Dictionary<string, string> parameters = this.GetParameters();
            foreach (string paramName in parameters.Keys)
                result.Add(paramName);
            return result.ToArray();
        }
        public abstract Dictionary<string, string> GetParameters();
        public abstract bool IsValid { get; }
    }
}
