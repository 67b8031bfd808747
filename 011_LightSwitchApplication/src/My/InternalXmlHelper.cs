/*
 * Static helpers that read or write the value or an attribute of the first XElement in a sequence,
 * create attributes that vanish when their value is null, and strip namespace-declaration
 * attributes from elements. The get and set helpers walk the sequence by hand and dispose the
 * enumerator in a finally block, so an early return still releases it. RemoveNamespaceAttributes
 * dispatches on the runtime type of its input. For an element, it walks the attributes and drops
 * namespace declarations that repeat an in-scope or already collected binding. Any other annotated
 * declaration is moved into a list that the caller supplies and that is shared across calls.
 * RemoveNamespaceAttributesClosure captures the scope arrays and that list, so the same values can
 * be applied to item after item.
 */
namespace My
{
    using System;
    using System.ComponentModel;
    using System.Collections.Generic;
    using System.Diagnostics;
    using System.Runtime.CompilerServices;
    using System.Xml.Linq;

    /// <summary>
    /// Provides helper routines for handling namespace through My.
    /// </summary>
    [
    DebuggerNonUserCode,
    EditorBrowsable(EditorBrowsableState.Never)
    ]
    sealed partial class InternalXmlHelper
    {
        // Methods
        [EditorBrowsable(EditorBrowsableState.Never)]
        private InternalXmlHelper()
        {
        }

        #region "Value helpers"
        // Get the value of the first element
        [SpecialName]
        public static string get_Value(IEnumerable<XElement> source)
        {
            // The enumerator starts as null so the finally block can tell whether GetEnumerator
            // was reached; a null source throws there and Dispose is skipped.
            IEnumerator<XElement> enumerator = default(IEnumerator<XElement>);
            try
            {
                enumerator = source.GetEnumerator();
                // The body returns on its first pass, so only the first element is read, and the
                // finally block still disposes the enumerator on that return.
                while (enumerator.MoveNext())
                {
                    XElement e;
                    e = enumerator.Current;
                    return e.Value;
                }
            }
            finally
            {
                if (!(enumerator == null))
                {
                    enumerator.Dispose();
                }
            }
            // Reached only when the sequence is empty.
            return null;
        }

        // Set the value of the first element
        [SpecialName]
        public static void set_Value(IEnumerable<XElement> source, string value)
        {
            IEnumerator<XElement> enumerator = default(IEnumerator<XElement>);
            try
            {
                enumerator = source.GetEnumerator();
                // Only the first element is changed, and an empty sequence is left as it is
                // without error.
                if (enumerator.MoveNext())
                {
                    XElement e;
                    e = enumerator.Current;
                    // Setting XElement.Value replaces all child nodes of the element with a single
                    // text node.
                    e.Value = value;
                }
            }
            finally
            {
                if (!(enumerator == null))
                {
                    enumerator.Dispose();
                }
            }
        }

        // Get the attribute value of the first element
        [SpecialName]
        public static string get_AttributeValue(IEnumerable<XElement> source, XName name)
        {
            IEnumerator<XElement> enumerator = default(IEnumerator<XElement>);
            try
            {
                enumerator = source.GetEnumerator();
                while (enumerator.MoveNext())
                {
                    XElement e;
                    e = enumerator.Current;
                    // The explicit string conversion of a missing XAttribute yields null, so null
                    // means either an empty sequence or an absent attribute.
                    return (string)e.Attribute(name);
                }
            }
            finally
            {
                if (!(enumerator == null))
                {
                    enumerator.Dispose();
                }
            }
            return null;
        }

        // Set the attribute value of the first element
        [SpecialName]
        public static void set_AttributeValue(IEnumerable<XElement> source, XName name, string value)
        {
            IEnumerator<XElement> enumerator = default(IEnumerator<XElement>);
            try
            {
                enumerator = source.GetEnumerator();
                if (enumerator.MoveNext())
                {
                    XElement e;
                    e = enumerator.Current;
                    // XElement.SetAttributeValue removes the attribute when value is null and adds
                    // it when it is missing.
                    e.SetAttributeValue(name, value);
                }
            }
            finally
            {
                if (!(enumerator == null))
                {
                    enumerator.Dispose();
                }
            }
        }

        // Get the attribute value of the element
        [SpecialName]
        public static string get_AttributeValue(XElement source, XName name)
        {
            // A missing attribute gives null, while a null source throws NullReferenceException.
            return (string)source.Attribute(name);
        }

        // Set the attribute value of the element
        [SpecialName]
        public static void set_AttributeValue(XElement source, XName name, string value)
        {
            source.SetAttributeValue(name, value);
        }
        #endregion

        #region "Namespace helpers"
        /// <summary>
        /// XElement ignores null content, so a null result makes the attribute disappear from the
        /// built element; any other value is converted by the XAttribute constructor.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        public static XAttribute CreateAttribute(XName name, object value)
        {
            // don't allow empty attributes to make the literal syntax work
            if (value == null) return null;

            return new XAttribute(name, value);
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        public static XAttribute CreateNamespaceAttribute(XName name, XNamespace ns)
        {
            // The attribute value is the namespace URI, and the attached XNamespace annotation is
            // what RemoveNamespaceAttributes checks, so only declarations made here are ever moved
            // or removed.
            var retVal = new XAttribute(name, ns.NamespaceName);
            retVal.AddAnnotation(ns);
            return retVal;
        }

        [
        DebuggerNonUserCode,
        EditorBrowsable(EditorBrowsableState.Never)
        ]
        sealed class RemoveNamespaceAttributesClosure
        {
            /// <summary>
            /// Parallel arrays: entry i of the prefixes pairs with entry i of the namespaces.
            /// </summary>
            readonly string[] m_inScopePrefixes;
            readonly XNamespace[] m_inScopeNs;
            readonly List<XAttribute> m_attributes;

            [EditorBrowsable(EditorBrowsableState.Never)]
            internal RemoveNamespaceAttributesClosure(string[] inScopePrefixes, XNamespace[] inScopeNs, List<XAttribute> attributes)
            {
                m_inScopePrefixes = inScopePrefixes;
                m_inScopeNs = inScopeNs;
                m_attributes = attributes;
            }

            [EditorBrowsable(EditorBrowsableState.Never)]
            internal XElement ProcessXElement(XElement elem)
            {
                return RemoveNamespaceAttributes(this.m_inScopePrefixes, this.m_inScopeNs, this.m_attributes, elem);
            }

            [EditorBrowsable(EditorBrowsableState.Never)]
            internal object ProcessObject(object obj)
            {
                var elem = obj as XElement;
                if (elem != null) return RemoveNamespaceAttributes(this.m_inScopePrefixes, this.m_inScopeNs, this.m_attributes, elem);
                return obj;
            }
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        public static object RemoveNamespaceAttributes(string[] inScopePrefixes, XNamespace[] inScopeNs, List<XAttribute> attributes, object obj)
        {
            // A null input, or one that is neither an element nor an enumerable, is returned
            // unchanged.
            if ((obj != null))
            {
                XElement elem = obj as XElement;
                if ((elem != null))
                    return RemoveNamespaceAttributes(inScopePrefixes, inScopeNs, attributes, elem);

                System.Collections.IEnumerable eenum = obj as System.Collections.IEnumerable;
                if ((eenum != null))
                    return RemoveNamespaceAttributes(inScopePrefixes, inScopeNs, attributes, eenum);
            }
            return obj;
        }

        [EditorBrowsable(EditorBrowsableState.Never)]
        public static XElement RemoveNamespaceAttributes(string[] inScopePrefixes, XNamespace[] inScopeNs, List<XAttribute> attributes, XElement e)
        {
            if (e == null)
                return e;

            XAttribute a = e.FirstAttribute;
            while (a != null)
            {
                // NextAttribute is read before any Remove, because a detached attribute no longer
                // links to its siblings and the walk would stop.
                XAttribute next = a.NextAttribute;
                if (a.IsNamespaceDeclaration)
                {
                    XNamespace ns = a.Annotation<XNamespace>();
                    string nsPrefix = a.Name.LocalName;
                    if ((ns != null))
                    {
                        // The scope check runs only when both arrays are given; inScopeNs is
                        // indexed by the prefix count, so it must be at least as long as
                        // inScopePrefixes.
                        var RemoveNamespaceAttributes = inScopePrefixes != null && inScopeNs != null;
                        if (RemoveNamespaceAttributes)
                        {
                            int i = 0;
                            int loopTo = checked(inScopePrefixes.Length - 1);
                            for (i = 0; i <= loopTo; i += 1)
                            {
                                string inscopePrefix = inScopePrefixes[i];
                                XNamespace inscopeNamespace = inScopeNs[i];
                                // The first matching prefix ends the search. For example, with
                                // prefix p in scope bound to namespace X, a declaration p=X is
                                // redundant and removed, while p=Y stays because it rebinds p.
                                // Either way a becomes null, so the later steps skip it.
                                if (nsPrefix.Equals(inscopePrefix))
                                {
                                    if (ns == inscopeNamespace)
                                        a.Remove();
                                    a = null;
                                    break;
                                }
                            }
                        }

                        // The same rule applies against declarations already collected, counting
                        // only collected attributes that carry an XNamespace annotation.
                        if (a != null && attributes != null)
                        {
                            int i = 0;
                            int loopTo1 = checked(attributes.Count - 1);
                            for (i = 0; i <= loopTo1; i += 1)
                            {
                                XAttribute other = attributes[i];
                                string attPrefix = other.Name.LocalName;
                                XNamespace attNs = other.Annotation<XNamespace>();
                                if (attNs != null)
                                {
                                    if (nsPrefix.Equals(attPrefix))
                                    {
                                        if (ns == attNs)
                                            a.Remove();
                                        a = null;
                                        break;
                                    }
                                }
                            }
                        }

                        // A declaration that matched nothing is moved off the element into the
                        // shared list, so its binding is recorded once.
                        if (a != null)
                        {
                            a.Remove();
                            // Elements processed later with the same list will find this prefix
                            // and drop their duplicate declarations of it.
                            attributes.Add(a);
                        }
                    }
                }
                a = next;
            }
            // The element is changed in place and the same instance is returned.
            return e;
        }

        #endregion
    }
}
