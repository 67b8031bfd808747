/*
 * Static helpers for reading and writing values on the first element of a sequence of XElement
 * objects, and for building and pruning namespace declaration attributes. Attributes made by
 * CreateNamespaceAttribute carry their XNamespace as an annotation, and RemoveNamespaceAttributes
 * only processes declarations that carry one. It drops a declaration already in scope with the
 * same namespace and moves an unseen one into a shared list, so the caller can declare it once.
 * The closure class holds that scope state so it can be passed as single-argument callbacks.
 */
namespace My
{
    using System;
    using System.Diagnostics;
    using System.Xml.Linq;
    using System.Collections;
    using System.ComponentModel;
    using System.Runtime.CompilerServices;
    using System.Collections.Generic;
    
    
    [DebuggerNonUserCode()]
    [EditorBrowsable(EditorBrowsableState.Never)]
    internal sealed partial class InternalXmlHelper
    {
        /// <summary>
        /// Private so the class cannot be instantiated; every member is static.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        private InternalXmlHelper()
        {
        }
        
        /// <summary>
        /// Returns the Value of the first element only; an empty sequence yields null.
        /// </summary>
        public static string get_Value(IEnumerable<XElement> source)
        {
            foreach (XElement e in source)
            {
                return e.Value;
            }
            return null;
        }
        
        /// <summary>
        /// Only the first element is changed; the break stops the loop after it, and an empty
        /// sequence is left as it is.
        /// </summary>
        public static void set_Value(IEnumerable<XElement> source, string value)
        {
            foreach (XElement e in source)
            {
                e.Value = value;
                break;
            }
        }
        
        /// <summary>
        /// The explicit string conversion of a missing XAttribute gives null, so null comes back
        /// both for an empty sequence and for a first element without the attribute.
        /// </summary>
        public static string get_AttributeValue(IEnumerable<XElement> source, XName name)
        {
            foreach (XElement e in source)
            {
                return ((string)(e.Attribute(name)));
            }
            return null;
        }
        
        /// <summary>
        /// As with set_Value, only the first element is touched; LINQ to XML's SetAttributeValue
        /// removes the attribute when value is null.
        /// </summary>
        public static void set_AttributeValue(IEnumerable<XElement> source, XName name, string value)
        {
            foreach (XElement e in source)
            {
                e.SetAttributeValue(name, value);
                break;
            }
        }
        
        public static string get_AttributeValue(XElement source, XName name)
        {
            return ((string)(source.Attribute(name)));
        }
        
        public static void set_AttributeValue(XElement source, XName name, string value)
        {
            source.SetAttributeValue(name, value);
        }
        
        /// <summary>
        /// A null value returns null rather than an attribute with an empty value.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        public static XAttribute CreateAttribute(XName name, object value)
        {
            if ((value == null))
            {
                return null;
            }
            else
            {
                return new XAttribute(name, value);
            }
        }
        
        /// <summary>
        /// The XNamespace annotation is what RemoveNamespaceAttributes later reads to recognise
        /// this as a managed declaration.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        public static XAttribute CreateNamespaceAttribute(XName name, XNamespace ns)
        {
            XAttribute attribute = new XAttribute(name, ns.NamespaceName);
            attribute.AddAnnotation(ns);
            return attribute;
        }
        
        /// <summary>
        /// Dispatches on the runtime type: elements and other enumerables go to the matching
        /// overloads, and null or any other object is returned unchanged.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        public static object RemoveNamespaceAttributes(string[] inScopePrefixes, XNamespace[] inScopeNs, List<XAttribute> attributes, object obj)
        {
            if ((obj != null))
            {
                XElement elem = (obj as XElement);
                if ((elem != null))
                {
                    return InternalXmlHelper.RemoveNamespaceAttributes(inScopePrefixes, inScopeNs, attributes, elem);
                }
                System.Collections.IEnumerable coll = (obj as System.Collections.IEnumerable);
                if ((coll != null))
                {
                    return InternalXmlHelper.RemoveNamespaceAttributes(inScopePrefixes, inScopeNs, attributes, coll);
                }
            }
            return obj;
        }
        
        /// <summary>
        /// Prunes namespace declarations on one element against two scopes, the parallel in-scope
        /// arrays first and then the accumulated attributes list.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        public static XElement RemoveNamespaceAttributes(string[] inScopePrefixes, XNamespace[] inScopeNs, List<XAttribute> attributes, XElement e)
        {
            if ((e != null))
            {
                XAttribute attr = e.FirstAttribute;
                while ((attr != null))
                {
                    // Read before any removal so the walk can still move on once attr has been
                    // detached.
                    XAttribute nextAttr = attr.NextAttribute;
                    if (attr.IsNamespaceDeclaration)
                    {
                        XNamespace ns = attr.Annotation<XNamespace>();
                        string prefix = attr.Name.LocalName;
                        // Declarations without an annotation are left alone.
                        if ((ns != null))
                        {
                            if (((inScopePrefixes != null) 
                                        && (inScopeNs != null)))
                            {
                                int last = inScopePrefixes.Length-1;
                                // The two arrays are read with the same index, so inScopeNs must
                                // be at least as long as inScopePrefixes.
                                for (int i = 0; (i <= last); i = (i + 1))
                                {
                                    string scopePrefix = inScopePrefixes[i];
                                    XNamespace scopeNs = inScopeNs[i];
                                    if (prefix.Equals(scopePrefix))
                                    {
                                        // Same prefix and namespace means the declaration is
                                        // redundant, e.g. xmlns:p="urn:a" when p already maps to
                                        // urn:a; a different namespace is kept, and in both cases
                                        // clearing attr ends the search.
                                        if ((ns == scopeNs))
                                        {
                                            attr.Remove();
                                        }
                                        attr = null;
                                        break;
                                    }
                                }
                            }
                            // Reached only when no in-scope prefix matched.
                            if ((attr != null))
                            {
                                if ((attributes != null))
                                {
                                    int last = (attributes.Count-1);
                                    for (int i = 0; (i <= last); i = (i + 1))
                                    {
                                        XAttribute scopeAttr = attributes[i];
                                        string scopePrefix = scopeAttr.Name.LocalName;
                                        XNamespace scopeNs = scopeAttr.Annotation<XNamespace>();
                                        // Only list entries carrying the annotation take part in
                                        // the match.
                                        if ((scopeNs != null))
                                        {
                                            if (prefix.Equals(scopePrefix))
                                            {
                                                if ((ns == scopeNs))
                                                {
                                                    attr.Remove();
                                                }
                                                attr = null;
                                                break;
                                            }
                                        }
                                    }
                                }
                                // Unmatched declarations are moved off the element into the list,
                                // so a later element declaring the same prefix and namespace is
                                // then stripped as a duplicate.
                                if ((attr != null))
                                {
                                    attr.Remove();
                                    attributes.Add(attr);
                                }
                            }
                        }
                    }
                    attr = nextAttr;
                }
            }
            return e;
        }
        
        /// <summary>
        /// Captures the three scope arguments so the removal can be applied through methods taking
        /// just the element or object.
        /// </summary>
        [DebuggerNonUserCode()]
        [EditorBrowsable(EditorBrowsableState.Never)]
        private sealed class RemoveNamespaceAttributesClosure
        {
            
            private readonly string[] m_inScopePrefixes;
            
            private readonly XNamespace[] m_inScopeNs;
            
            private readonly List<XAttribute> m_attributes;
            
            #region "Methods"
            [EditorBrowsable(EditorBrowsableState.Never)]
            internal RemoveNamespaceAttributesClosure(string[] inScopePrefixes, XNamespace[] inScopeNs, List<XAttribute> attributes)
            {
                this.m_inScopePrefixes = inScopePrefixes;
                this.m_inScopeNs = inScopeNs;
                this.m_attributes = attributes;
            }
            
            [EditorBrowsable(EditorBrowsableState.Never)]
            internal XElement ProcessXElement(XElement elem)
            {
                return InternalXmlHelper.RemoveNamespaceAttributes(this.m_inScopePrefixes, this.m_inScopeNs, this.m_attributes, elem);
            }
            
            /// <summary>
            /// Unlike the static object overload, a non-element enumerable is returned as is rather
            /// than processed.
            /// </summary>
            [EditorBrowsable(EditorBrowsableState.Never)]
            internal object ProcessObject(object obj)
            {
                XElement elem = (obj as XElement);
                if ((elem != null))
                {
                    return InternalXmlHelper.RemoveNamespaceAttributes(this.m_inScopePrefixes, this.m_inScopeNs, this.m_attributes, elem);
                }
                else
                {
                    return obj;
                }
            }
            #endregion
        }
    }
}
