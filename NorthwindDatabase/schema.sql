-- The Northwind database: the tables and rows that the forms read. Loading it again starts afresh.
DROP TABLE IF EXISTS products, suppliers, categories;

CREATE TABLE categories (id serial PRIMARY KEY, name text NOT NULL UNIQUE);
CREATE TABLE suppliers (id serial PRIMARY KEY, name text NOT NULL UNIQUE);
CREATE TABLE products (
    id serial PRIMARY KEY,
    name text NOT NULL,
    category_id integer NOT NULL REFERENCES categories,
    supplier_id integer NOT NULL REFERENCES suppliers,
    unit_price numeric(10, 2) NOT NULL,
    quantity_per_unit text NOT NULL
);

INSERT INTO categories (name) VALUES ('Beverages'), ('Condiments'), ('Seafood');
INSERT INTO suppliers (name) VALUES ('Exotic Liquids'), ('New Orleans Cajun Delights'), ('Tokyo Traders'), ('Pavlova, Ltd.');
INSERT INTO products (name, category_id, supplier_id, unit_price, quantity_per_unit) VALUES
    ('Chai', 1, 1, 18.00, '10 boxes x 20 bags'),
    ('Chang', 1, 1, 19.00, '24 - 12 oz bottles'),
    ('Aniseed Syrup', 2, 1, 10.00, '12 - 550 ml bottles'),
    ('Chef Anton''s Cajun Seasoning', 2, 2, 22.00, '48 - 6 oz jars'),
    ('Ikura', 3, 3, 31.00, '12 - 200 ml jars');
