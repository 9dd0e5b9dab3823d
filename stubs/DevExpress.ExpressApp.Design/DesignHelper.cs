// Stand-in for the ExpressApp design-time helper: finds the project's business classes through the designer host.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel.Design;

namespace DevExpress.ExpressApp.Design {
    public static class DesignHelper {
        public static ICollection FindBusinessClassDescendants<T>(IDesigner designer, bool excludeGlobalTypes) {
            List<Type> result = new List<Type>();
            ITypeDiscoveryService discoveryService = designer.Component.Site == null ? null : (ITypeDiscoveryService)designer.Component.Site.GetService(typeof(ITypeDiscoveryService));
            if(discoveryService != null) {
                foreach(Type type in discoveryService.GetTypes(typeof(object), excludeGlobalTypes)) {
                    if(type != typeof(T) && typeof(T).IsAssignableFrom(type))
                        result.Add(type);
                }
            }
            return result;
        }
    }
}
