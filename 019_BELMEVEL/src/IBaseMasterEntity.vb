''' <summary>
''' Base structure for an master entity. Master entities have a GUID and 
''' can report their existance or non-existance in the database.
''' </summary>
''' <remarks></remarks>
Public Interface IBaseMasterEntity
    Inherits IBaseEntity
    Inherits IXML

    ''' <summary>
    ''' Indicates that some attributes of this entity were saved successfully.
    ''' </summary>
    ''' <remarks>
    ''' <para>To know if all attributes were saved successfully use the 
    ''' IsValid() method before calling this one.</para>
    ''' <seealso cref="Save()"/>
    ''' </remarks>
    Sub PostSaveSucceededProcess()

    ''' <summary>
    ''' Based on the <paramref name="obj"></paramref> type/run-time-type,
    ''' check if the passed in object represents the same entity as this
    ''' one. Individual entities may have specific bussiness rules for this
    ''' purpose.
    ''' </summary>
    ''' <param name="obj">Compare this entity to this object.</param>
    ''' <returns>True if this is the same as <paramref name="obj"></paramref></returns>
    ''' <remarks>
    ''' <para>This depends on the derived classes to implement the 
    ''' five methods: (compliments of Roy Osheroves book "The Art of
    ''' Unit Testing" page 177.</para>
    ''' <para>
    ''' Note also that you must consider the following factors:
    ''' </para>
    ''' <list>
    ''' <item>You must have IDENTICAL hashcodes for identical objects.</item>
    ''' <item>Hashcodes do not have to be unique.</item>
    ''' <item>What happens if you use "bad" fields, such as mutable fields 
    ''' (fields that change, unlike primary keys) or non-unique fields? 
    ''' This is quite easy to check: if the field can change, it's mutable.
    ''' If the field isn't guaranteed unique with relation to the other 
    ''' instances in its populated collection, it's non-unique.Try observing 
    ''' what happens to hash collisions and to the bucket count with bad 
    ''' vs. good fields in a generic hashing algorithm.</item>
    ''' </list>
    ''' </remarks>
    Overloads Function Equals(ByVal obj As Object) As Boolean

    ''' <summary>
    ''' Indicates if all attributes were saved successfully.
    ''' </summary>
    ''' <returns>True if all attributes were saved successfully.</returns>
    ''' <remarks>
    ''' <para>If all and you want the entity to be marked as existing  use 
    ''' the Save() method to save it and then the PostSaveSucceededProcess()
    ''' to indicate that the entity now exists in the database.</para>
    ''' <seealso cref="Save()"/>
    ''' <seealso cref="PostSaveSucceededProcess()"/>
    ''' </remarks>
    Shadows Function IsValid() As Boolean

    ''' <summary>
    ''' Save the entity to the persistent data store.
    ''' </summary>
    ''' <remarks>
    ''' <para>Note that this method will not indicate that the entity now 
    ''' exists in the database. That IS the responsability of the 
    ''' <seealso cref="PostSaveSucceededProcess()"/> method.</para>
    ''' <seealso cref="PostSaveSucceededProcess()"/>
    ''' </remarks>
    Shadows Sub Save()

    ''' <summary>
    ''' Delete this entity from the data store.
    ''' </summary>
    ''' <remarks>
    ''' <para>The method <seealso cref="Save()"/> can be used to save the
    ''' entity to the database.</para>
    ''' <para>The method <seealso cref="PostSaveSucceededProcess()"/> can be
    ''' used to indicate that the entity now exists in the database.</para>
    ''' <seealso cref="Save()"/>
    ''' <seealso cref="PostSaveSucceededProcess()"/>
    ''' </remarks>
    Shadows Sub Delete()

    ''' <summary>
    ''' Populates this entity according to its 
    ''' <seealso cref="PrimaryKey"/> property.
    ''' </summary>
    ''' <remarks></remarks>
    Shadows Sub Reload()

End Interface
